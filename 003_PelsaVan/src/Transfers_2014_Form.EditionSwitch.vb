' Handles three events of the transfers form: choosing which edition feeds the second team list,
' refreshing the first team list after a player update, and opening the player editor from the
' first list. A team chosen in a combo is looked up in a sorted view to get a stored index. That
' index picks the team loaded into a temporary formation table, which is then displayed. In the OF
' modes, the edition text chosen in the combo decides which loader pair runs and whether
' drag-drop, the context menu, list locking and the update button are usable.
Option Explicit On

Partial Public Class Transfers_2014_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on each change of the edition combo; nothing is loaded when ComboLST2 has no selection
    ''' (index -1).
    ''' </summary>
    Private Sub ComboBox_Show_OF2_ListTeam2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Show_OF2_ListTeam2.SelectedIndexChanged

        Refresh_ListTeam_2()

        Dim Index_CB_Filter1 As Integer = ComboBox_Filter_2.SelectedIndex

        Dim Index_Team_2 As Integer = ComboLST2.SelectedIndex


        If Index_Team_2 >= 0 Then

            ' ComboLST2's position indexes the sorted view, whose "Index" column gives the team's
            ' stored index; it is also kept in Index_Team2_Transfer_Tab.
            Dim Index_Order As Integer = vue_triee_Teams_2.Item(Index_Team_2).Item("Index")

            Index_Team2_Transfer_Tab = Index_Order

            ' Database and kit-server modes always use the 2014 OF loaders whatever the combo
            ' shows; the player count refresh runs only in the OF modes.
            Select Case Parametres_Generaux.EDIT_MODE

                Case Is = "DB_MODE" 'Mode DataBase 

                    ChargerTeamdansTableFormationTMP2_2014_OF1(Index_Order)
                    AfficherListTeam2_2014_OF1(Index_Order)

                Case Is = "KITSERVER_MODE"

                    ChargerTeamdansTableFormationTMP2_2014_OF1(Index_Order)
                    AfficherListTeam2_2014_OF1(Index_Order)

                Case Is = "OF_MODE", "OF_KITSERVER_MODE"

                    Select Case ComboBox_Show_OF2_ListTeam2.SelectedItem

                        ' The chosen item's text selects the edition; the 2012 and 2013 OF2
                        ' entries leave the list and controls unchanged.
                        Case Is = "[PES 2014] OF"

                            ContextMenuStripListview2.Enabled = True
                            ListView2.SmallImageList = ImageList_Nationalities_2013

                            ChargerTeamdansTableFormationTMP2_2014_OF1(Index_Order)
                            AfficherListTeam2_2014_OF1(Index_Order)
                            ListView2.AllowDrop = True
                            Label178.ImageIndex = 9
                            CheckEdit_Lock_Lists.Enabled = False
                            CheckEdit_Lock_Lists.Checked = False
                            DropDownButton_Update_Team_1.Enabled = False

                        Case Is = "[PES 2014] OF2"

                            ContextMenuStripListview2.Enabled = False
                            ListView2.SmallImageList = ImageList_Nationalities_2013

                            ChargerTeamdansTableFormationTMP2_2013_OF2(Index_Order)
                            AfficherListTeam2_2013_OF2(Index_Order)
                            ListView2.AllowDrop = False
                            Label178.ImageIndex = 10
                            CheckEdit_Lock_Lists.Enabled = True
                            DropDownButton_Update_Team_1.Enabled = True

                        Case Is = "[PES 2012] OF2"

                        Case Is = "[PES 2013] OF2"

                    End Select

                    AfficherNbJoueurListTeam2()


            End Select


        End If

    End Sub


    Private Sub DropDownButton_Update_Team_1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DropDownButton_Update_Team_1.Click
        Players_2014_Form.FindPlayerInTeamAndClub()

        Dim Index_CB1 As Integer = ComboBox_Filter_1.SelectedIndex
        Dim Index_Team_1 As Integer = ComboLST1.SelectedIndex

        ' Setting the filter to -1 first makes the reassignment a real change, so its
        ' SelectedIndexChanged handler runs again; the team selection is restored afterwards.
        ComboBox_Filter_1.SelectedIndex = -1
        ComboBox_Filter_1.SelectedIndex = Index_CB1
        ComboLST1.SelectedIndex = Index_Team_1


        MessageBox.Show("Update done and success !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub EditPlayerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditPlayerToolStripMenuItem.Click

        ' At least one player must be selected in ListView1, on a slot that holds a player.
        If ListView1.SelectedIndices.Count = 0 Then Exit Sub
        ' The ListView position is used directly as the row number in TableFormationTmp1_2014.
        If Main_Form.TableFormationTmp1_2014.Rows(ListView1.SelectedIndices(0))("Index") = 0 Then Exit Sub
        Parametres_Generaux.Selected_Player_From_ListFormation = ListView1.SelectedIndices(0)
        ' The team is passed by its "Order_Base" value from the sorted view, not by the combo
        ' position.
        Parametres_Generaux.Selected_Team_From_ListFormation = vue_triee_Teams_1.Item(ComboLST1.SelectedIndex).Item("Order_Base")

        Dim New_Players_Form As New Players_2014_Form
        ' The selection call goes to Parametres_Generaux.Players_Form rather than to
        ' New_Players_Form directly.
        Parametres_Generaux.Main_Form.CheckMdiChildren(New_Players_Form)
        Parametres_Generaux.Players_Form.Select_A_Player(3, Parametres_Generaux.Selected_Team_From_ListFormation, Parametres_Generaux.Selected_Player_From_ListFormation)

    End Sub
End Class
