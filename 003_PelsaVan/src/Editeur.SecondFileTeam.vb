' Manages the second team panel of the editor and the removal of players from either team list.
' The OF2 check box switches the second combo between team names from dtTeam_OF2 and DtTeam,
' rebuilding it each time. ChargerTeamdansTableShowOF2 copies one team's roster and number bytes
' out of the shared OF2 buffer and fills TableShowOF2 with numbers, IDs and names. The two remove
' handlers clear the player's membership column in `table`, chosen by the team index range, then
' empty or auto-substitute the formation row, save it, and redraw the lists.
Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' Switches the style and caption of the check box and refills ComboLST2 from the OF2 table
    ''' when checked, otherwise from DtTeam.
    ''' </summary>
    Private Sub CheckBoxShowOF2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxShowOF2.CheckedChanged
        ' Cleared first so each toggle rebuilds the list instead of appending to it.
        ComboLST2.Items.Clear()
        If CheckBoxShowOF2.Checked = True Then
            CheckBoxShowOF2.Font = New System.Drawing.Font("Arial", 14, System.Drawing.FontStyle.Bold)
            CheckBoxShowOF2.ForeColor = Color.Red
            CheckBoxShowOF2.Text = "OF2"

            ' Needs at least 400 rows in the source table. Item i is the name of row i, so the
            ' combo index is the team index.
            For i As Integer = 0 To 399
                ComboLST2.Items.Add(dtTeam_OF2.Rows(i).Item("TeamName1"))
            Next
        Else
            CheckBoxShowOF2.Font = Me.Font
            CheckBoxShowOF2.ForeColor = Color.Black
            CheckBoxShowOF2.Text = "Show OF2"

            For i As Integer = 0 To 399
                ComboLST2.Items.Add(DtTeam.Rows(i).Item("TeamName1"))
            Next
        End If
        ' After Clear the selection is -1, so setting item 67 always changes it and raises
        ' SelectedIndexChanged on the combo.
        ComboLST2.SelectedIndex = 67
    End Sub
    ''' <summary>
    ''' Each team is a 164-byte record in Rosters_Numbers_Data_OF2. The first 4 bytes are skipped,
    ''' then come 128 roster bytes and 32 number bytes. For index 2, the roster is read from bytes
    ''' 332 to 459 and the numbers from bytes 460 to 491.
    ''' </summary>
    Private Sub ChargerTeamdansTableShowOF2(ByVal index As Integer)
        ' ReDim gives this team's slot a new 128-byte array and drops any array loaded before.
        ReDim Parametres_2011.rosters_OF2(index)(0 To 127)

        Buffer.BlockCopy(Parametres_2011.Rosters_Numbers_Data_OF2, 4 + 164 * index, Parametres_2011.rosters_OF2(index), 0, 128)
        ' The rost10 and numb10 helpers read their Pl and NPl values from the arrays assigned
        ' here, so the assignments must come before the table is filled.
        Parametres_2010.rost10.RosterData = Parametres_2011.rosters_OF2(index)
        ReDim Parametres_2011.numbers_OF2(index)(0 To 31)
        Buffer.BlockCopy(Parametres_2011.Rosters_Numbers_Data_OF2, 132 + 164 * index, Parametres_2011.numbers_OF2(index), 0, 32)
        Parametres_2010.numb10.NumberData = Parametres_2011.numbers_OF2(index)

        ' Slot k goes to row k-1, so TableShowOF2 must already hold at least 32 rows.
        TableShowOF2.Rows(0).Item("N°") = Parametres_2010.numb10.NPl1
        TableShowOF2.Rows(1).Item("N°") = Parametres_2010.numb10.NPl2
        TableShowOF2.Rows(2).Item("N°") = Parametres_2010.numb10.NPl3
        TableShowOF2.Rows(3).Item("N°") = Parametres_2010.numb10.NPl4
        TableShowOF2.Rows(4).Item("N°") = Parametres_2010.numb10.NPl5
        TableShowOF2.Rows(5).Item("N°") = Parametres_2010.numb10.NPl6
        TableShowOF2.Rows(6).Item("N°") = Parametres_2010.numb10.NPl7
        TableShowOF2.Rows(7).Item("N°") = Parametres_2010.numb10.NPl8
        TableShowOF2.Rows(8).Item("N°") = Parametres_2010.numb10.NPl9
        TableShowOF2.Rows(9).Item("N°") = Parametres_2010.numb10.NPl10
        TableShowOF2.Rows(10).Item("N°") = Parametres_2010.numb10.NPl11
        TableShowOF2.Rows(11).Item("N°") = Parametres_2010.numb10.NPl12
        TableShowOF2.Rows(12).Item("N°") = Parametres_2010.numb10.NPl13
        TableShowOF2.Rows(13).Item("N°") = Parametres_2010.numb10.NPl14
        TableShowOF2.Rows(14).Item("N°") = Parametres_2010.numb10.NPl15
        TableShowOF2.Rows(15).Item("N°") = Parametres_2010.numb10.NPl16
        TableShowOF2.Rows(16).Item("N°") = Parametres_2010.numb10.NPl17
        TableShowOF2.Rows(17).Item("N°") = Parametres_2010.numb10.NPl18
        TableShowOF2.Rows(18).Item("N°") = Parametres_2010.numb10.NPl19
        TableShowOF2.Rows(19).Item("N°") = Parametres_2010.numb10.NPl20
        TableShowOF2.Rows(20).Item("N°") = Parametres_2010.numb10.NPl21
        TableShowOF2.Rows(21).Item("N°") = Parametres_2010.numb10.NPl22
        TableShowOF2.Rows(22).Item("N°") = Parametres_2010.numb10.NPl23
        TableShowOF2.Rows(23).Item("N°") = Parametres_2010.numb10.NPl24
        TableShowOF2.Rows(24).Item("N°") = Parametres_2010.numb10.NPl25
        TableShowOF2.Rows(25).Item("N°") = Parametres_2010.numb10.NPl26
        TableShowOF2.Rows(26).Item("N°") = Parametres_2010.numb10.NPl27
        TableShowOF2.Rows(27).Item("N°") = Parametres_2010.numb10.NPl28
        TableShowOF2.Rows(28).Item("N°") = Parametres_2010.numb10.NPl29
        TableShowOF2.Rows(29).Item("N°") = Parametres_2010.numb10.NPl30
        TableShowOF2.Rows(30).Item("N°") = Parametres_2010.numb10.NPl31
        TableShowOF2.Rows(31).Item("N°") = Parametres_2010.numb10.NPl32

        TableShowOF2.Rows(0).Item("IDJoueur") = Parametres_2010.rost10.Pl1
        TableShowOF2.Rows(1).Item("IDJoueur") = Parametres_2010.rost10.Pl2
        TableShowOF2.Rows(2).Item("IDJoueur") = Parametres_2010.rost10.Pl3
        TableShowOF2.Rows(3).Item("IDJoueur") = Parametres_2010.rost10.Pl4
        TableShowOF2.Rows(4).Item("IDJoueur") = Parametres_2010.rost10.Pl5
        TableShowOF2.Rows(5).Item("IDJoueur") = Parametres_2010.rost10.Pl6
        TableShowOF2.Rows(6).Item("IDJoueur") = Parametres_2010.rost10.Pl7
        TableShowOF2.Rows(7).Item("IDJoueur") = Parametres_2010.rost10.Pl8
        TableShowOF2.Rows(8).Item("IDJoueur") = Parametres_2010.rost10.Pl9
        TableShowOF2.Rows(9).Item("IDJoueur") = Parametres_2010.rost10.Pl10
        TableShowOF2.Rows(10).Item("IDJoueur") = Parametres_2010.rost10.Pl11
        TableShowOF2.Rows(11).Item("IDJoueur") = Parametres_2010.rost10.Pl12
        TableShowOF2.Rows(12).Item("IDJoueur") = Parametres_2010.rost10.Pl13
        TableShowOF2.Rows(13).Item("IDJoueur") = Parametres_2010.rost10.Pl14
        TableShowOF2.Rows(14).Item("IDJoueur") = Parametres_2010.rost10.Pl15
        TableShowOF2.Rows(15).Item("IDJoueur") = Parametres_2010.rost10.Pl16
        TableShowOF2.Rows(16).Item("IDJoueur") = Parametres_2010.rost10.Pl17
        TableShowOF2.Rows(17).Item("IDJoueur") = Parametres_2010.rost10.Pl18
        TableShowOF2.Rows(18).Item("IDJoueur") = Parametres_2010.rost10.Pl19
        TableShowOF2.Rows(19).Item("IDJoueur") = Parametres_2010.rost10.Pl20
        TableShowOF2.Rows(20).Item("IDJoueur") = Parametres_2010.rost10.Pl21
        TableShowOF2.Rows(21).Item("IDJoueur") = Parametres_2010.rost10.Pl22
        TableShowOF2.Rows(22).Item("IDJoueur") = Parametres_2010.rost10.Pl23
        TableShowOF2.Rows(23).Item("IDJoueur") = Parametres_2010.rost10.Pl24
        TableShowOF2.Rows(24).Item("IDJoueur") = Parametres_2010.rost10.Pl25
        TableShowOF2.Rows(25).Item("IDJoueur") = Parametres_2010.rost10.Pl26
        TableShowOF2.Rows(26).Item("IDJoueur") = Parametres_2010.rost10.Pl27
        TableShowOF2.Rows(27).Item("IDJoueur") = Parametres_2010.rost10.Pl28
        TableShowOF2.Rows(28).Item("IDJoueur") = Parametres_2010.rost10.Pl29
        TableShowOF2.Rows(29).Item("IDJoueur") = Parametres_2010.rost10.Pl30
        TableShowOF2.Rows(30).Item("IDJoueur") = Parametres_2010.rost10.Pl31
        TableShowOF2.Rows(31).Item("IDJoueur") = Parametres_2010.rost10.Pl32

        ' Names are looked up by PlayerID in TableJoueurs_OF2. When an ID is not found, that row
        ' gets Index 0 and an empty Nom.
        Dim DV As New DataView
        DV.Table = TableJoueurs_OF2
        Dim i As Integer
        Dim position As Integer
        For i = 0 To 31
            ' DataView.Find searches on the sort key, so the view must be sorted by PlayerID
            ' before Find. Find returns -1 when no row matches.
            DV.Sort = "PlayerID"
            position = DV.Find(TableShowOF2.Rows(i).Item("IDJoueur"))
            ' Reset before the lookup so a row whose ID is not found does not keep the name of the
            ' team shown earlier.
            TableShowOF2.Rows(i).Item("Index") = 0
            TableShowOF2.Rows(i).Item("Nom") = ""
            If position >= 0 Then
                Dim IndexJoueur As String
                Dim Nom As String

                ' Both values are taken as strings, so the Index column receives text converted by
                ' the DataTable.
                IndexJoueur = DV(position)("Index").ToString
                Nom = DV(position)("Nom").ToString
                TableShowOF2.Rows(i).Item("Index") = IndexJoueur
                TableShowOF2.Rows(i).Item("Nom") = Nom

            End If
        Next
    End Sub
    ''' <summary>
    ''' Removes the player selected in ListView1 from the team picked in ComboLST1. The team index
    ''' decides which membership column is cleared in the master `table`.
    ''' </summary>
    Private Sub RemovePlayerFromThisTeamToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemovePlayerFromThisTeamToolStripMenuItem.Click
        Dim Index As Integer
        Dim Nat As Integer
        Dim NumeroListView As Integer

        ' With no selection, only a message is shown and nothing changes.
        If ListView1.SelectedIndices.Count = 0 Then
            MsgBox("Select a player before !")
        Else
            NumeroListView = ListView1.SelectedIndices(0)
            Nat = ComboLST1.SelectedIndex
            ' The formation row's Index is used directly as a row number in `table`.
            Index = TableFormationTmp1.Rows(NumeroListView).Item("Index")
            Dim PositionEnregistree As String = table.Rows(Index).Item("PositionEnregistree")

            ' The team index picks the column. 0 to &H50 (80) clears SelNat. &H51 to &H57 (81 to
            ' 87) clears Classic. &H58 to &H100 (88 to 256), &H104 (260) and &H136 to &H15D (310
            ' to 349) clear Team. Any other index, such as &H101 (257), only sets Other.
            Select Case Nat
                Case &HF To &H50, &H0 To &HE
                    ' -1 and a single space mark the field as empty, with no team and no number.
                    table.Rows(Index).Item("SelNat") = -1
                    table.Rows(Index).Item("NumeroSelNat") = " "
                Case &H51 To &H57
                    table.Rows(Index).Item("Classic") = -1
                    table.Rows(Index).Item("NumeroClassic") = " "
                Case &H58 To &H100
                    table.Rows(Index).Item("Team") = -1
                    table.Rows(Index).Item("NumeroClub") = " "
                Case &H104
                    table.Rows(Index).Item("Team") = -1
                    table.Rows(Index).Item("NumeroClub") = " "
                Case &H136 To &H15D
                    table.Rows(Index).Item("Team") = -1
                    table.Rows(Index).Item("NumeroClub") = " "
                Case Else
                    ' Only the column is set here. No number field is cleared in this branch.
                    table.Rows(Index).Item("Other") = -1
            End Select
            Dim dv As DataView = Nothing
            ' When CheckBoxAS is checked, autosub gets the formation table, the row and the team
            ' index. Otherwise the row is blanked with an empty name, ID 0, Index 0 and number
            ' &HFF (255).
            If (CheckBoxAS.Checked) Then
                autosub(TableFormationTmp1, NumeroListView, Nat)
            Else
                TableFormationTmp1.Rows(NumeroListView).Item("Nom") = ""
                TableFormationTmp1.Rows(NumeroListView).Item("IDJoueur") = 0
                TableFormationTmp1.Rows(NumeroListView).Item("Index") = 0
                TableFormationTmp1.Rows(NumeroListView).Item("N°") = &HFF
            End If


            ' The formation is saved for team Nat first. Then the team list, its player count and
            ' the player list are redrawn.
            SaveTeamdansTableFormationTMP1(Nat)
            AfficherListTeam1()
            AfficherNbJoueurListTeam1()
            FindPlayerInTeamAndClub()
            AfficherListPlayer()
        End If
    End Sub
    ''' <summary>
    ''' Same steps as the team 1 handler, using ListView2, ComboLST2 and TableFormationTmp2. Nat is
    ''' the ComboLST2 position, which follows the same 0 to 399 numbering whether OF2 or DtTeam
    ''' names are listed.
    ''' </summary>
    Private Sub RemovePlayerFromThisTeamToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemovePlayerFromThisTeamToolStripMenuItem1.Click
        Dim Index As Integer
        Dim Nat As Integer
        Dim NumeroListView As Integer


        ' With no selection, only a message is shown.
        If ListView2.SelectedIndices.Count = 0 Then
            MsgBox("Select a player before !")
        Else
            NumeroListView = ListView2.SelectedIndices(0)
            Nat = ComboLST2.SelectedIndex
            ' This Index is a row number in `table`, as in the team 1 handler.
            Index = TableFormationTmp2.Rows(NumeroListView).Item("Index")
            Dim PositionEnregistree As String = table.Rows(Index).Item("PositionEnregistree")

            ' Same ranges as team 1: up to 80 clears SelNat, 81 to 87 clears Classic, 88 to 256,
            ' 260 and 310 to 349 clear Team, and anything else sets Other.
            Select Case Nat
                Case &HF To &H50, &H0 To &HE
                    table.Rows(Index).Item("SelNat") = -1
                    table.Rows(Index).Item("NumeroSelNat") = " "
                Case &H51 To &H57
                    table.Rows(Index).Item("Classic") = -1
                    table.Rows(Index).Item("NumeroClassic") = " "
                Case &H58 To &H100
                    table.Rows(Index).Item("Team") = -1
                    table.Rows(Index).Item("NumeroClub") = " "
                Case &H104
                    table.Rows(Index).Item("Team") = -1
                    table.Rows(Index).Item("NumeroClub") = " "
                Case &H136 To &H15D
                    table.Rows(Index).Item("Team") = -1
                    table.Rows(Index).Item("NumeroClub") = " "
                Case Else
                    table.Rows(Index).Item("Other") = -1
            End Select
            Dim dv As DataView = Nothing
            ' Auto-substitution or blanking uses the second formation table. Without it, the row
            ' gets number &HFF (255) and ID 0.
            If (CheckBoxAS.Checked) Then
                autosub(TableFormationTmp2, NumeroListView, Nat)
            Else
                TableFormationTmp2.Rows(NumeroListView).Item("Nom") = ""
                TableFormationTmp2.Rows(NumeroListView).Item("IDJoueur") = 0
                TableFormationTmp2.Rows(NumeroListView).Item("Index") = 0
                TableFormationTmp2.Rows(NumeroListView).Item("N°") = &HFF
            End If

            ' The formation is saved before the team 2 list and count are redrawn. Then the shared
            ' player search and player list are refreshed.
            SaveTeamdansTableFormationTMP2(Nat)
            AfficherListTeam2()
            AfficherNbJoueurListTeam2()
            FindPlayerInTeamAndClub()
            AfficherListPlayer()
        End If
    End Sub
End Class
