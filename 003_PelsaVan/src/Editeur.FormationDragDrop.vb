Imports PES2014Lib


Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' dvOrder supplies the player details shown on selection, and dvOrder2 receives the new
    ''' PlayerOrder values on a drag.
    ''' </summary>
    Public dvOrder As DataView
    Public dvOrder2 As DataView



    ''' <summary>
    ''' Swaps the dragged player with another player in the formation list, then saves the team and
    ''' redraws the list.
    ''' </summary>
    Private Sub ListViewForm_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ListViewForm.DragDrop


        'Version Drag POs Selectionnees
        Dim LVForm As ListView = DirectCast(sender, ListView)
        ' e.X and e.Y are screen coordinates. GetItemAt needs client coordinates, so the point is
        ' converted first. index holds the X value and formationIndex holds the Y value.
        Dim pt As Point = LVForm.PointToClient(New Point(e.X, e.Y))
        Dim index As Integer = pt.X
        Dim formationIndex As Integer = pt.Y
        ' The team index is taken before any change and is used for both saving and redrawing, so
        ' both act on the same team.
        Dim PasSaveTeam As Integer = ListTeam.SelectedIndex


        ' Two swap modes. When DB_Load_TMP is False, only PlayerOrder is exchanged and then copied
        ' into TableFormationTmp. When it is True, the player details are exchanged directly
        ' inside TableFormationTmp.
        If (Parametres_Generaux.DB_Load_TMP) = False Then

            ' Only a dragged ListViewItem triggers a swap; any other dropped data is ignored.
            If (e.Data.GetDataPresent("System.Windows.Forms.ListViewItem", False)) Then

                Dim SelectedPlayer As ListViewItem = CType(e.Data.GetData("System.Windows.Forms.ListViewItem"), ListViewItem)
                Dim TargetedPlayer As ListViewItem = CType(sender, ListView).GetItemAt(index, formationIndex)
                ' A drop on empty space below the items finds no target, and nothing changes.
                If TargetedPlayer Is Nothing Then Exit Sub
                Dim SelectedPlayerNum As Integer = SelectedPlayer.Index
                Dim TargetedPlayerNum As Integer = TargetedPlayer.Index


                Dim TmpOrder1 As Integer = CInt(TableFormationAffichage.Rows(SelectedPlayerNum).Item("PlayerOrder"))
                Dim TmpOrder2 As Integer = CInt(TableFormationAffichage.Rows(TargetedPlayerNum).Item("PlayerOrder"))

                ' dvOrder2 is indexed by list position. Each of the two rows gets the other item's
                ' list index as its new PlayerOrder; for example, dragging item 3 onto item 7
                ' gives row 3 the order 7 and row 7 the order 3.
                dvOrder2(SelectedPlayerNum).Item("PlayerOrder") = TargetedPlayerNum
                dvOrder2(TargetedPlayerNum).Item("PlayerOrder") = SelectedPlayerNum

                Dim iz As Integer
                ' Copies PlayerOrder by row position for exactly 32 rows. Both tables must hold at
                ' least 32 rows in the same player order, or the copy throws or pairs the wrong
                ' players.
                For iz = 0 To 31
                    TableFormationTmp.Rows(iz).Item("PlayerOrder") = TableFormationAffichage.Rows(iz).Item("PlayerOrder")
                Next
                ' Saves before redrawing, so the list is rebuilt from the new order.
                SaveTeamdansTableFormationTMP(PasSaveTeam)
                Parametres_Generaux.Teams_Form.AfficherListTeamFormation(PasSaveTeam)

            End If
        ElseIf (Parametres_Generaux.DB_Load_TMP) = True Then

            Dim LVForm2 As ListView = DirectCast(sender, ListView)
            Dim pt2 As Point = LVForm2.PointToClient(New Point(e.X, e.Y))
            Dim index2 As Integer = pt2.X
            Dim formationIndex2 As Integer = pt2.Y

            If (e.Data.GetDataPresent("System.Windows.Forms.ListViewItem", False)) Then

                Dim SelectedPlayer As ListViewItem = CType(e.Data.GetData("System.Windows.Forms.ListViewItem"), ListViewItem)
                Dim SelectedPlayerNum As Integer = SelectedPlayer.Index


                Dim TargetedPlayer As ListViewItem = LVForm2.GetItemAt(index2, formationIndex2)
                ' A drop on empty space below the items finds no target, and nothing changes.
                If TargetedPlayer Is Nothing Then Exit Sub
                Dim TargetedPlayerNum As Integer
                ' In this mode the swap target is the item under the pointer.
                TargetedPlayerNum = TargetedPlayer.Index

                ' All eight values are read before any write, so the second row's details are not
                ' overwritten before they are copied across. Only Nom, N°, IDJoueur and Index move
                ' between the two rows; PlayerPosition and the other columns stay with the row
                ' slot, so a swapped player takes the position of the slot he lands in.
                Dim TmpPlayerName1 As String = CType(TableFormationTmp.Rows(SelectedPlayerNum).Item("Nom"), String)
                Dim TmpPlayerNum1 As String = CType(TableFormationTmp.Rows(SelectedPlayerNum).Item("N°"), String)
                Dim TmpPlayerID1 As String = CType(TableFormationTmp.Rows(SelectedPlayerNum).Item("IDJoueur"), String)
                Dim TmpPlayerIndex1 As String = CType(TableFormationTmp.Rows(SelectedPlayerNum).Item("Index"), String)

                Dim TmpPlayerName2 As String = CType(TableFormationTmp.Rows(TargetedPlayerNum).Item("Nom"), String)
                Dim TmpPlayerNum2 As String = CType(TableFormationTmp.Rows(TargetedPlayerNum).Item("N°"), String)
                Dim TmpPlayerID2 As String = CType(TableFormationTmp.Rows(TargetedPlayerNum).Item("IDJoueur"), String)
                Dim TmpPlayerIndex2 As String = CType(TableFormationTmp.Rows(TargetedPlayerNum).Item("Index"), String)

                TableFormationTmp.Rows(TargetedPlayerNum).Item("Nom") = TmpPlayerName1
                TableFormationTmp.Rows(TargetedPlayerNum).Item("N°") = TmpPlayerNum1
                TableFormationTmp.Rows(TargetedPlayerNum).Item("IDJoueur") = TmpPlayerID1
                TableFormationTmp.Rows(TargetedPlayerNum).Item("Index") = TmpPlayerIndex1

                TableFormationTmp.Rows(SelectedPlayerNum).Item("Nom") = TmpPlayerName2
                TableFormationTmp.Rows(SelectedPlayerNum).Item("N°") = TmpPlayerNum2
                TableFormationTmp.Rows(SelectedPlayerNum).Item("IDJoueur") = TmpPlayerID2
                TableFormationTmp.Rows(SelectedPlayerNum).Item("Index") = TmpPlayerIndex2

                SaveTeamdansTableFormationTMP(PasSaveTeam)
                ' Saves the swapped rows, reloads TableFormationTmp from the team, then redraws
                ' the list so it shows the stored result.
                ChargerTeamdansTableFormationTMP(PasSaveTeam)
                Parametres_Generaux.Teams_Form.AfficherListTeamFormation(PasSaveTeam)
            End If

        End If

    End Sub

    ''' <summary>
    ''' Shows the number, ids, registered position and playable positions of the selected player in
    ''' the formation list.
    ''' </summary>
    Private Sub ListViewForm_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewForm.SelectedIndexChanged


        ' Case Else covers False: the player details then come from dvOrder, not
        ' TableFormationTmp.
        Select Case Parametres_Generaux.DB_Load_TMP

            Case = True

                Try

                    Dim TeamSelection2 As Integer
                    Dim PlayerPosition2 As Integer

                    TeamSelection2 = Me.ListTeam.SelectedIndex
                    PlayerPosition2 = Me.ComboBoxChangePlan.SelectedIndex

                    Dim SLVForm As ListView.SelectedIndexCollection = ListViewForm.SelectedIndices
                    Dim rowselect2 As Integer
                    ' Every selected row rewrites the same controls, so with several rows selected
                    ' the last one in the collection is what stays displayed.
                    For Each rowselect2 In SLVForm
                        Dim playI As Integer
                        Dim wg As Integer
                        Dim dg As Integer

                        playI = CInt(TableFormationTmp.Rows(rowselect2).Item("Index"))

                        'affichage des détails sur le joueur sélectionné
                        TextBoxNum.Text = CStr(TableFormationTmp.Rows(rowselect2).Item("N°"))
                        Me.TextBoxPlayerIDForm.Text = CStr(TableFormationTmp.Rows(rowselect2).Item("IDJoueur"))
                        Me.TextBoxPlayerIndexForm.Text = CStr(TableFormationTmp.Rows(rowselect2).Item("Index"))

                        wg = CBoxGeneForm.SelectedIndex
                        dg = CBoxDetailForm.SelectedIndex

                        ' Only index 0 of CBoxGeneForm updates the position controls; indexes 1 to
                        ' 8 do nothing here.
                        Select Case wg

                            Case 0

                                ' The ComboBoxChangePlan index selects the position column: 0
                                ' reads PlayerPosition, 1 reads PlayerPositionPA, 2 reads
                                ' PlayerPositionPB. Any other index leaves the position controls
                                ' unchanged.
                                Select Case PlayerPosition2

                                    Case 0
                                        ' Only rows 0 to 10 get an editable position. For any
                                        ' later row the position combo is disabled and the panel
                                        ' is left as it was.
                                        If rowselect2 < 11 Then
                                            ComboBoxPosition.Enabled = True
                                            Parametres_Generaux.Teams_Form.AfficherPlayerPosition(CInt(TableFormationTmp.Rows(rowselect2).Item("PlayerPosition")))
                                            Parametres_Generaux.Teams_Form.AfficherPanelPositionJoueur(rowselect2)
                                        Else
                                            ComboBoxPosition.Enabled = False
                                        End If
                                    Case 1
                                        If rowselect2 < 11 Then
                                            ComboBoxPosition.Enabled = True
                                            Parametres_Generaux.Teams_Form.AfficherPlayerPosition(CInt(TableFormationTmp.Rows(rowselect2).Item("PlayerPositionPA")))
                                            Parametres_Generaux.Teams_Form.AfficherPanelPositionJoueur(rowselect2)
                                        Else
                                            ComboBoxPosition.Enabled = False
                                        End If

                                    Case 2
                                        If rowselect2 < 11 Then
                                            ComboBoxPosition.Enabled = True
                                            Parametres_Generaux.Teams_Form.AfficherPlayerPosition(CInt(TableFormationTmp.Rows(rowselect2).Item("PlayerPositionPB")))
                                            Parametres_Generaux.Teams_Form.AfficherPanelPositionJoueur(rowselect2)
                                        Else
                                            ComboBoxPosition.Enabled = False
                                        End If

                                End Select

                                Exit Select

                            Case 1
                                Exit Select
                            Case 2
                                Exit Select
                            Case 3
                                Exit Select
                            Case 4
                                Exit Select
                            Case 5
                                Exit Select
                            Case 6
                                Exit Select
                            Case 7
                                Exit Select
                            Case 8
                                Exit Select
                        End Select

                        Dim vg As Integer
                        ' Index in a formation row is a row number in table, the player table. The
                        ' registered position and the twelve position flags come from that row,
                        ' and each flag must be convertible by CBool.
                        vg = CInt(TableFormationTmp.Rows(rowselect2).Item("Index"))
                        TextBoxRegPos.Text = CStr(table.Rows(vg).Item("PositionEnregistree"))
                        CheckBoxCF.Checked = CBool(table.Rows(vg).Item("AV"))
                        CheckBoxSS.Checked = CBool(table.Rows(vg).Item("SA"))
                        CheckBoxWF.Checked = CBool(table.Rows(vg).Item("AI"))
                        CheckBoxAMF.Checked = CBool(table.Rows(vg).Item("MO"))
                        CheckBoxSMF.Checked = CBool(table.Rows(vg).Item("ML"))
                        CheckBoxCMF.Checked = CBool(table.Rows(vg).Item("MC"))
                        CheckBoxWB.Checked = CBool(table.Rows(vg).Item("AL"))
                        CheckBoxDMF.Checked = CBool(table.Rows(vg).Item("MDf"))
                        CheckBoxSB.Checked = CBool(table.Rows(vg).Item("AR"))
                        CheckBoxCB.Checked = CBool(table.Rows(vg).Item("SAC"))
                        CheckBoxCWP.Checked = CBool(table.Rows(vg).Item("LAC"))
                        CheckBoxGK.Checked = CBool(table.Rows(vg).Item("GB"))
                    Next

                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try

            Case Else
                Try

                    Dim TeamSelection As Integer
                    Dim PlayerPosition As Integer

                    TeamSelection = Me.ListTeam.SelectedIndex
                    PlayerPosition = Me.ComboBoxChangePlan.SelectedIndex

                    Dim SLVForm As ListView.SelectedIndexCollection = ListViewForm.SelectedIndices
                    Dim rowselect As Integer
                    For Each rowselect In SLVForm
                        Dim playI As Integer
                        Dim wg As Integer
                        Dim dg As Integer

                        playI = CInt(dvOrder(rowselect).Item("Index"))

                        'affichage des détails sur le joueur sélectionné
                        TextBoxNum.Text = CStr(dvOrder(rowselect).Item("N°"))
                        Me.TextBoxPlayerIDForm.Text = CStr(dvOrder(rowselect).Item("IDJoueur"))
                        Me.TextBoxPlayerIndexForm.Text = CStr(dvOrder(rowselect).Item("Index"))

                        wg = CBoxGeneForm.SelectedIndex
                        dg = CBoxDetailForm.SelectedIndex

                        Select Case wg

                            Case 0

                                Select Case PlayerPosition

                                    Case 0
                                        If rowselect < 11 Then
                                            ComboBoxPosition.Enabled = True
                                            ' The position columns are read from TableFormationTmp
                                            ' by list index, while the other details come from
                                            ' dvOrder. Both must therefore list the players in the
                                            ' same row order, or the position shown belongs to
                                            ' another player.
                                            Parametres_Generaux.Teams_Form.AfficherPlayerPosition(CInt(TableFormationTmp.Rows(rowselect).Item("PlayerPosition")))
                                            Parametres_Generaux.Teams_Form.AfficherPanelPositionJoueur(rowselect)
                                        Else
                                            ComboBoxPosition.Enabled = False
                                        End If
                                    Case 1
                                        If rowselect < 11 Then
                                            ComboBoxPosition.Enabled = True
                                            Parametres_Generaux.Teams_Form.AfficherPlayerPosition(CInt(TableFormationTmp.Rows(rowselect).Item("PlayerPositionPA")))
                                            Parametres_Generaux.Teams_Form.AfficherPanelPositionJoueur(rowselect)
                                        Else
                                            ComboBoxPosition.Enabled = False
                                        End If

                                    Case 2
                                        If rowselect < 11 Then
                                            ComboBoxPosition.Enabled = True
                                            Parametres_Generaux.Teams_Form.AfficherPlayerPosition(CInt(TableFormationTmp.Rows(rowselect).Item("PlayerPositionPB")))
                                            Parametres_Generaux.Teams_Form.AfficherPanelPositionJoueur(rowselect)
                                        Else
                                            GroupBox84.Enabled = False
                                            ComboBoxPosition.Enabled = False
                                        End If

                                End Select

                                Exit Select

                            Case 1
                                Exit Select
                            Case 2
                                Exit Select
                            Case 3
                                Exit Select
                            Case 4
                                Exit Select
                            Case 5
                                Exit Select
                            Case 6
                                Exit Select
                            Case 7
                                Exit Select
                            Case 8
                                Exit Select
                        End Select

                        Dim vg As Integer
                        vg = CInt(dvOrder(rowselect).Item("Index"))
                        TextBoxRegPos.Text = CStr(table.Rows(vg).Item("PositionEnregistree"))
                        CheckBoxCF.Checked = CBool(table.Rows(vg).Item("AV"))
                        CheckBoxSS.Checked = CBool(table.Rows(vg).Item("SA"))
                        CheckBoxWF.Checked = CBool(table.Rows(vg).Item("AI"))
                        CheckBoxAMF.Checked = CBool(table.Rows(vg).Item("MO"))
                        CheckBoxSMF.Checked = CBool(table.Rows(vg).Item("ML"))
                        CheckBoxCMF.Checked = CBool(table.Rows(vg).Item("MC"))
                        CheckBoxWB.Checked = CBool(table.Rows(vg).Item("AL"))
                        CheckBoxDMF.Checked = CBool(table.Rows(vg).Item("MDf"))
                        CheckBoxSB.Checked = CBool(table.Rows(vg).Item("AR"))
                        CheckBoxCB.Checked = CBool(table.Rows(vg).Item("SAC"))
                        CheckBoxCWP.Checked = CBool(table.Rows(vg).Item("LAC"))
                        CheckBoxGK.Checked = CBool(table.Rows(vg).Item("GB"))
                    Next

                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try

        End Select


    End Sub

End Class
