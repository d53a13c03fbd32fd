' Shows and loads the second team in the transfer form and keeps the comparison icons up to date
' when that team changes. When a team is picked in ComboLST2, the handler finds the team's index
' through vue_triee_Teams_2 and stores it in Index_Team2_Transfer_Tab. It then picks a loader
' based on EDIT_MODE and the OF list choice. The loader takes the team's ID from
' Main_Form.Table_Teams_2014, reads its roster and number blocks into rost14 and numb14, and
' writes 32 player rows into Main_Form.TableFormationTmp2_2014, adding details from
' Table_Players_2014. A separate routine fills formation positions and set-piece roles into the
' same table from a 132-byte block.
Partial Public Class Transfers_2014_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every selection change, including ones made in code. Refreshes the two comparison
    ''' icons, then reloads team 2 into the shared temp table and the list.
    ''' </summary>
    Private Sub ComboLST2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboLST2.SelectedIndexChanged
        ListView1.AllowDrop = True
        ListView2.AllowDrop = True
        ' Both icons start at image 9, so if no branch below matches they stay at 9. Label178 is
        ' set to 9 in every branch, so only Label177 can change to 10.
        Label177.ImageIndex = 9
        Label178.ImageIndex = 9
        If CheckBoxSM.Checked = True Then
            ' The branches are tried in order, and the first match wins. For example, ComboLST2 =
            ' 70 and ComboLST1 = 100 fail the equality test and the three "< 57" tests, fail "1-2"
            ' because 100 is not below 63, and match "2-2", which sets Label177 to 9. A ComboLST2
            ' index of exactly 57, or a ComboLST1 index of exactly 212, fails both the "<" and ">"
            ' tests, so no branch runs.
            If ComboLST1.SelectedIndex = ComboLST2.SelectedIndex Then
                Label177.ImageIndex = 10
                Label178.ImageIndex = 9
            ElseIf ComboLST2.SelectedIndex < 57 And ComboLST1.SelectedIndex < 63 Then '_____________________________________________1-1
                Label177.ImageIndex = 10
                Label178.ImageIndex = 9
            ElseIf ComboLST2.SelectedIndex < 57 And ComboLST1.SelectedIndex < 212 Then '____________________________________________2-1
                Label177.ImageIndex = 10
                Label178.ImageIndex = 9
            ElseIf ComboLST2.SelectedIndex < 57 And ComboLST1.SelectedIndex > 212 Then '____________________________________________3-1
                Label177.ImageIndex = 10
                Label178.ImageIndex = 9
            ElseIf ComboLST2.SelectedIndex > 57 And ComboLST1.SelectedIndex < 63 Then '_____________________________________________1-2
                Label177.ImageIndex = 10
                Label178.ImageIndex = 9
            ElseIf ComboLST2.SelectedIndex > 57 And ComboLST1.SelectedIndex < 212 Then '____________________________________________2-2
                ' This is the only branch that puts Label177 back to 9. Because "1-2" is tested
                ' first, it is reached only when ComboLST1 is between 63 and 211.
                Label177.ImageIndex = 9
                Label178.ImageIndex = 9
            ElseIf ComboLST2.SelectedIndex > 57 And ComboLST1.SelectedIndex > 212 Then '____________________________________________3-2
                Label177.ImageIndex = 10
                Label178.ImageIndex = 9
            End If
        End If

        ' The filter index is read now so it can be copied to side 1 if the lists are locked.
        Dim ind0 As Integer = ComboBox_Filter_2.SelectedIndex

        Dim ind As Integer = ComboLST2.SelectedIndex
        ' SelectedIndex is -1 when nothing is selected, so in that case nothing is loaded and the
        ' current table and list are left as they are.
        If ind >= 0 Then '_____________________________________________________________________________________________________________________________________________________________'
            ' The combo position is an index into the sorted view vue_triee_Teams_2, not into the
            ' team table. The view row's "Index" column gives the team's row in
            ' Main_Form.Table_Teams_2014, which the loaders use.
            Dim SI4 As Integer = vue_triee_Teams_2(ind)("Index")
            Index_Team2_Transfer_Tab = SI4


            ' DB_MODE and KITSERVER_MODE do the same three steps: load the 2014 OF1 roster into
            ' the temp table, show the list, then refresh the player count.
            Select Case EDIT_MODE
                Case "DB_MODE"
                    ChargerTeamdansTableFormationTMP2_2014_OF1(SI4)
                    AfficherListTeam2_2014_OF1(SI4)
                    AfficherNbJoueurListTeam2()
                Case "KITSERVER_MODE"
                    ChargerTeamdansTableFormationTMP2_2014_OF1(SI4)
                    AfficherListTeam2_2014_OF1(SI4)
                    AfficherNbJoueurListTeam2()
                ' In the OF modes, the loader depends on the text picked in
                ' ComboBox_Show_OF2_ListTeam2. The item must match one of the literals below
                ' exactly, or no loader runs.
                Case "OF_MODE", "OF_KITSERVER_MODE"
                    Select Case ComboBox_Show_OF2_ListTeam2.SelectedItem
                        Case "[PES 2014] OF"
                            ChargerTeamdansTableFormationTMP2_2014_OF1(SI4)
                            AfficherListTeam2_2014_OF1(SI4)
                        ' The 2014 OF2 choice uses the 2013_OF2 loader and display routines with
                        ' the same team index.
                        Case "[PES 2014] OF2"
                            ChargerTeamdansTableFormationTMP2_2013_OF2(SI4)
                            AfficherListTeam2_2013_OF2(SI4)
                            ' When the lists are locked, side 1 is set to the same filter and the
                            ' same position as side 2. The filter is set first so that list 1
                            ' holds the same filtered items before position ind is selected there.
                            ' Setting these values can fire side 1's own change handlers.
                            Select Case CheckEdit_Lock_Lists.Checked
                                Case False
                                Case True
                                    ComboBox_Filter_1.SelectedIndex = ind0
                                    ComboLST1.SelectedIndex = ind
                            End Select
                        ' No load happens for this item, but the player count below is still
                        ' refreshed.
                        Case "[PES 2013] OF2"
                    End Select
                    ' Runs for every OF-mode item, including one that matches none of the cases
                    ' above.
                    AfficherNbJoueurListTeam2()
            End Select


        End If '_________________________________________________________________________________________________________________________________________________________________
    End Sub

    ''' <summary>
    ''' Fills the 32 roster slots of Main_Form.TableFormationTmp2_2014 for the team at row SI4 of
    ''' Main_Form.Table_Teams_2014. The table must already have at least 32 rows, because rows 0 to
    ''' 31 are written by index.
    ''' </summary>
    Private Sub ChargerTeamdansTableFormationTMP2_2014_OF1(ByVal SI4 As Integer)
        ' The team's "ID" is the lookup key. The row position SI4 is not used to find the roster.
        Dim SI5 As Integer = Main_Form.Table_Teams_2014.Rows(SI4)("ID") '____________________________Index_Team2

        ' Find_Index_Rosters returns an empty value when the team has no roster. In that case the
        ' method returns and every row keeps its previous contents.
        If Find_Index_Rosters(SI5) <> "" Then '_________________________________________________
            ' The result is converted to an Integer and used as the slot in rosters_OF2014 and
            ' numbers_OF2014.
            Dim SIA As Integer = Find_Index_Rosters(SI5)
            Dim Row As Integer
            Dim SI As Integer
            Dim Ligne As Integer

            ' Every case is empty, so the mode has no effect on loading here.
            Select Case EDIT_MODE
                Case "DB_MODE"

                Case "KITSERVER_MODE"
                Case "OF_KITSERVER_MODE"
                Case "OF_MODE"
            End Select


            ' Puts the team's roster block and number block into rost14 and numb14. Their
            ' Pl1..Pl32 and NPl1..NPl32 values are then copied into the rows in order.
            rost14.RosterData = rosters_OF2014(SIA)
            numb14.NumberData = numbers_OF2014(SIA)

            ' IDLigne records each row's slot number, from 0 to 31.
            For Row = 0 To 31
                Main_Form.TableFormationTmp2_2014.Rows(Row).Item("IDLigne") = Row
            Next


            'TEAM----------------
            Main_Form.TableFormationTmp2_2014.Rows(0).Item("N°") = numb14.NPl1
            ' Shirt number k goes to row k-1, so row 0 holds slot 1.
            Main_Form.TableFormationTmp2_2014.Rows(1).Item("N°") = numb14.NPl2 '_______________________Charger N°
            Main_Form.TableFormationTmp2_2014.Rows(2).Item("N°") = numb14.NPl3
            Main_Form.TableFormationTmp2_2014.Rows(3).Item("N°") = numb14.NPl4
            Main_Form.TableFormationTmp2_2014.Rows(4).Item("N°") = numb14.NPl5
            Main_Form.TableFormationTmp2_2014.Rows(5).Item("N°") = numb14.NPl6
            Main_Form.TableFormationTmp2_2014.Rows(6).Item("N°") = numb14.NPl7
            Main_Form.TableFormationTmp2_2014.Rows(7).Item("N°") = numb14.NPl8
            Main_Form.TableFormationTmp2_2014.Rows(8).Item("N°") = numb14.NPl9
            Main_Form.TableFormationTmp2_2014.Rows(9).Item("N°") = numb14.NPl10
            Main_Form.TableFormationTmp2_2014.Rows(10).Item("N°") = numb14.NPl11
            Main_Form.TableFormationTmp2_2014.Rows(11).Item("N°") = numb14.NPl12
            Main_Form.TableFormationTmp2_2014.Rows(12).Item("N°") = numb14.NPl13
            Main_Form.TableFormationTmp2_2014.Rows(13).Item("N°") = numb14.NPl14
            Main_Form.TableFormationTmp2_2014.Rows(14).Item("N°") = numb14.NPl15
            Main_Form.TableFormationTmp2_2014.Rows(15).Item("N°") = numb14.NPl16
            Main_Form.TableFormationTmp2_2014.Rows(16).Item("N°") = numb14.NPl17
            Main_Form.TableFormationTmp2_2014.Rows(17).Item("N°") = numb14.NPl18
            Main_Form.TableFormationTmp2_2014.Rows(18).Item("N°") = numb14.NPl19
            Main_Form.TableFormationTmp2_2014.Rows(19).Item("N°") = numb14.NPl20
            Main_Form.TableFormationTmp2_2014.Rows(20).Item("N°") = numb14.NPl21
            Main_Form.TableFormationTmp2_2014.Rows(21).Item("N°") = numb14.NPl22
            Main_Form.TableFormationTmp2_2014.Rows(22).Item("N°") = numb14.NPl23
            Main_Form.TableFormationTmp2_2014.Rows(23).Item("N°") = numb14.NPl24
            Main_Form.TableFormationTmp2_2014.Rows(24).Item("N°") = numb14.NPl25
            Main_Form.TableFormationTmp2_2014.Rows(25).Item("N°") = numb14.NPl26
            Main_Form.TableFormationTmp2_2014.Rows(26).Item("N°") = numb14.NPl27
            Main_Form.TableFormationTmp2_2014.Rows(27).Item("N°") = numb14.NPl28
            Main_Form.TableFormationTmp2_2014.Rows(28).Item("N°") = numb14.NPl29
            Main_Form.TableFormationTmp2_2014.Rows(29).Item("N°") = numb14.NPl30
            Main_Form.TableFormationTmp2_2014.Rows(30).Item("N°") = numb14.NPl31
            Main_Form.TableFormationTmp2_2014.Rows(31).Item("N°") = numb14.NPl32

            Main_Form.TableFormationTmp2_2014.Rows(0).Item("IDJoueur") = rost14.Pl1
            ' Player IDs follow the same mapping as the numbers: Plk goes to row k-1.
            Main_Form.TableFormationTmp2_2014.Rows(1).Item("IDJoueur") = rost14.Pl2 '_____________Charger IDJoueur
            Main_Form.TableFormationTmp2_2014.Rows(2).Item("IDJoueur") = rost14.Pl3
            Main_Form.TableFormationTmp2_2014.Rows(3).Item("IDJoueur") = rost14.Pl4
            Main_Form.TableFormationTmp2_2014.Rows(4).Item("IDJoueur") = rost14.Pl5
            Main_Form.TableFormationTmp2_2014.Rows(5).Item("IDJoueur") = rost14.Pl6
            Main_Form.TableFormationTmp2_2014.Rows(6).Item("IDJoueur") = rost14.Pl7
            Main_Form.TableFormationTmp2_2014.Rows(7).Item("IDJoueur") = rost14.Pl8
            Main_Form.TableFormationTmp2_2014.Rows(8).Item("IDJoueur") = rost14.Pl9
            Main_Form.TableFormationTmp2_2014.Rows(9).Item("IDJoueur") = rost14.Pl10
            Main_Form.TableFormationTmp2_2014.Rows(10).Item("IDJoueur") = rost14.Pl11
            Main_Form.TableFormationTmp2_2014.Rows(11).Item("IDJoueur") = rost14.Pl12
            Main_Form.TableFormationTmp2_2014.Rows(12).Item("IDJoueur") = rost14.Pl13
            Main_Form.TableFormationTmp2_2014.Rows(13).Item("IDJoueur") = rost14.Pl14
            Main_Form.TableFormationTmp2_2014.Rows(14).Item("IDJoueur") = rost14.Pl15
            Main_Form.TableFormationTmp2_2014.Rows(15).Item("IDJoueur") = rost14.Pl16
            Main_Form.TableFormationTmp2_2014.Rows(16).Item("IDJoueur") = rost14.Pl17
            Main_Form.TableFormationTmp2_2014.Rows(17).Item("IDJoueur") = rost14.Pl18
            Main_Form.TableFormationTmp2_2014.Rows(18).Item("IDJoueur") = rost14.Pl19
            Main_Form.TableFormationTmp2_2014.Rows(19).Item("IDJoueur") = rost14.Pl20
            Main_Form.TableFormationTmp2_2014.Rows(20).Item("IDJoueur") = rost14.Pl21
            Main_Form.TableFormationTmp2_2014.Rows(21).Item("IDJoueur") = rost14.Pl22
            Main_Form.TableFormationTmp2_2014.Rows(22).Item("IDJoueur") = rost14.Pl23
            Main_Form.TableFormationTmp2_2014.Rows(23).Item("IDJoueur") = rost14.Pl24
            Main_Form.TableFormationTmp2_2014.Rows(24).Item("IDJoueur") = rost14.Pl25
            Main_Form.TableFormationTmp2_2014.Rows(25).Item("IDJoueur") = rost14.Pl26
            Main_Form.TableFormationTmp2_2014.Rows(26).Item("IDJoueur") = rost14.Pl27
            Main_Form.TableFormationTmp2_2014.Rows(27).Item("IDJoueur") = rost14.Pl28
            Main_Form.TableFormationTmp2_2014.Rows(28).Item("IDJoueur") = rost14.Pl29
            Main_Form.TableFormationTmp2_2014.Rows(29).Item("IDJoueur") = rost14.Pl30
            Main_Form.TableFormationTmp2_2014.Rows(30).Item("IDJoueur") = rost14.Pl31
            Main_Form.TableFormationTmp2_2014.Rows(31).Item("IDJoueur") = rost14.Pl32

            ' The player table is sorted by "ID" so that DataView.Find can look up each slot's
            ' player ID. Find returns the row's position in the sorted view, or -1 if there is no
            ' match.
            Dim vue_triee_Players_2 As New DataView
            vue_triee_Players_2.Table = Main_Form.Table_Players_2014
            For Ligne = 0 To 31
                vue_triee_Players_2.Sort = "ID"
                ' Find uses the sort key, so "ID" must be the sort before this call.
                SI = vue_triee_Players_2.Find(Main_Form.TableFormationTmp2_2014.Rows(Ligne).Item("IDJoueur"))
                ' When the player is found, the index, registered position and the thirteen
                ' position columns are copied as strings.
                If SI >= 0 Then
                    Main_Form.TableFormationTmp2_2014.Rows(Ligne).Item("Index") = vue_triee_Players_2(SI)("Index").ToString
                    Main_Form.TableFormationTmp2_2014.Rows(Ligne).Item("PositionEnre") = vue_triee_Players_2(SI)("Registered_Position").ToString
                    Main_Form.TableFormationTmp2_2014.Rows(Ligne).Item("GK") = vue_triee_Players_2(SI)("GK").ToString
                    Main_Form.TableFormationTmp2_2014.Rows(Ligne).Item("CB") = vue_triee_Players_2(SI)("CB").ToString
                    Main_Form.TableFormationTmp2_2014.Rows(Ligne).Item("LB") = vue_triee_Players_2(SI)("LB").ToString
                    Main_Form.TableFormationTmp2_2014.Rows(Ligne).Item("RB") = vue_triee_Players_2(SI)("RB").ToString
                    Main_Form.TableFormationTmp2_2014.Rows(Ligne).Item("DMF") = vue_triee_Players_2(SI)("DMF").ToString
                    Main_Form.TableFormationTmp2_2014.Rows(Ligne).Item("CMF") = vue_triee_Players_2(SI)("CMF").ToString
                    Main_Form.TableFormationTmp2_2014.Rows(Ligne).Item("LMF") = vue_triee_Players_2(SI)("LMF").ToString
                    Main_Form.TableFormationTmp2_2014.Rows(Ligne).Item("RMF") = vue_triee_Players_2(SI)("RMF").ToString
                    Main_Form.TableFormationTmp2_2014.Rows(Ligne).Item("AMF") = vue_triee_Players_2(SI)("AMF").ToString
                    Main_Form.TableFormationTmp2_2014.Rows(Ligne).Item("LWF") = vue_triee_Players_2(SI)("LWF").ToString
                    Main_Form.TableFormationTmp2_2014.Rows(Ligne).Item("RWF") = vue_triee_Players_2(SI)("RWF").ToString
                    Main_Form.TableFormationTmp2_2014.Rows(Ligne).Item("SS") = vue_triee_Players_2(SI)("SS").ToString
                    Main_Form.TableFormationTmp2_2014.Rows(Ligne).Item("CF") = vue_triee_Players_2(SI)("CF").ToString

                Else
                    ' For an ID that is not in Table_Players_2014, only Index is set to 0.
                    ' PositionEnre and the position columns keep whatever an earlier load left in
                    ' that row.
                    Main_Form.TableFormationTmp2_2014.Rows(Ligne).Item("Index") = 0
                End If
            Next
        End If '________________________________________________________________________________
    End Sub

    ''' <summary>
    ''' Copies the 132-byte formation record at slot index into form13_DB. It then writes pitch
    ''' positions and set-piece roles into the first 11 rows of Main_Form.TableFormationTmp2_2014.
    ''' </summary>
    Private Sub Lire_Formation2_Data_DB_2013_OF1(ByVal index As Integer)
        ' Creates a new 132-byte array (indices 0 to 131) for this slot, replacing any earlier
        ' array there. The outer array formation_OF2013 must already have an element at index.
        ReDim formation_OF2013(index)(131)
        ' Records are stored one after another, so the record starts at index times 132. For
        ' example, index 3 copies bytes 396 to 527. If the source ends before that range is
        ' complete, BlockCopy throws an ArgumentException.
        Buffer.BlockCopy(Formations_Data_OF2013, (index * 132), formation_OF2013(index), 0, 132)
        ' form13_DB reads its fields from this array, which is where the values below come from.
        form13_DB.formationData = formation_OF2013(index) '___-___Insertion_du_bloc_"Formation"_dans_la_structure___-___'

        ' X and Y coordinates are written only for rows 1 to 10 (PlayerPosition2 to
        ' PlayerPosition11). Row 0 gets no coordinates.
        Main_Form.TableFormationTmp2_2014.Rows(1).Item("PlayerPositionX") = form13_DB.PlayerPosition2X
        Main_Form.TableFormationTmp2_2014.Rows(2).Item("PlayerPositionX") = form13_DB.PlayerPosition3X
        Main_Form.TableFormationTmp2_2014.Rows(3).Item("PlayerPositionX") = form13_DB.PlayerPosition4X
        Main_Form.TableFormationTmp2_2014.Rows(4).Item("PlayerPositionX") = form13_DB.PlayerPosition5X
        Main_Form.TableFormationTmp2_2014.Rows(5).Item("PlayerPositionX") = form13_DB.PlayerPosition6X
        Main_Form.TableFormationTmp2_2014.Rows(6).Item("PlayerPositionX") = form13_DB.PlayerPosition7X
        Main_Form.TableFormationTmp2_2014.Rows(7).Item("PlayerPositionX") = form13_DB.PlayerPosition8X
        Main_Form.TableFormationTmp2_2014.Rows(8).Item("PlayerPositionX") = form13_DB.PlayerPosition9X
        Main_Form.TableFormationTmp2_2014.Rows(9).Item("PlayerPositionX") = form13_DB.PlayerPosition10X
        Main_Form.TableFormationTmp2_2014.Rows(10).Item("PlayerPositionX") = form13_DB.PlayerPosition11X

        Main_Form.TableFormationTmp2_2014.Rows(1).Item("PlayerPositionY") = form13_DB.PlayerPosition2Y
        Main_Form.TableFormationTmp2_2014.Rows(2).Item("PlayerPositionY") = form13_DB.PlayerPosition3Y
        Main_Form.TableFormationTmp2_2014.Rows(3).Item("PlayerPositionY") = form13_DB.PlayerPosition4Y
        Main_Form.TableFormationTmp2_2014.Rows(4).Item("PlayerPositionY") = form13_DB.PlayerPosition5Y
        Main_Form.TableFormationTmp2_2014.Rows(5).Item("PlayerPositionY") = form13_DB.PlayerPosition6Y
        Main_Form.TableFormationTmp2_2014.Rows(6).Item("PlayerPositionY") = form13_DB.PlayerPosition7Y
        Main_Form.TableFormationTmp2_2014.Rows(7).Item("PlayerPositionY") = form13_DB.PlayerPosition8Y
        Main_Form.TableFormationTmp2_2014.Rows(8).Item("PlayerPositionY") = form13_DB.PlayerPosition9Y
        Main_Form.TableFormationTmp2_2014.Rows(9).Item("PlayerPositionY") = form13_DB.PlayerPosition10Y
        Main_Form.TableFormationTmp2_2014.Rows(10).Item("PlayerPositionY") = form13_DB.PlayerPosition11Y

        ' Row 0 gets the goalkeeper's position. Rows 1 to 10 get outfield positions 2 to 11.
        Main_Form.TableFormationTmp2_2014.Rows(0).Item("PlayerPosition") = form13_DB.PlayerPositionGK
        Main_Form.TableFormationTmp2_2014.Rows(1).Item("PlayerPosition") = form13_DB.PlayerPosition2
        Main_Form.TableFormationTmp2_2014.Rows(2).Item("PlayerPosition") = form13_DB.PlayerPosition3
        Main_Form.TableFormationTmp2_2014.Rows(3).Item("PlayerPosition") = form13_DB.PlayerPosition4
        Main_Form.TableFormationTmp2_2014.Rows(4).Item("PlayerPosition") = form13_DB.PlayerPosition5
        Main_Form.TableFormationTmp2_2014.Rows(5).Item("PlayerPosition") = form13_DB.PlayerPosition6
        Main_Form.TableFormationTmp2_2014.Rows(6).Item("PlayerPosition") = form13_DB.PlayerPosition7
        Main_Form.TableFormationTmp2_2014.Rows(7).Item("PlayerPosition") = form13_DB.PlayerPosition8
        Main_Form.TableFormationTmp2_2014.Rows(8).Item("PlayerPosition") = form13_DB.PlayerPosition9
        Main_Form.TableFormationTmp2_2014.Rows(9).Item("PlayerPosition") = form13_DB.PlayerPosition10
        Main_Form.TableFormationTmp2_2014.Rows(10).Item("PlayerPosition") = form13_DB.PlayerPosition11
        'SET_PIECES-------------------------------------------------
        Main_Form.TableFormationTmp2_2014.Rows(0).Item("FKL") = form13_DB.FKL
        ' Set-piece takers, the captain and the game-plan modifiers apply to the whole team. They
        ' are all stored in row 0 only.
        Main_Form.TableFormationTmp2_2014.Rows(0).Item("FKS") = form13_DB.FKS
        Main_Form.TableFormationTmp2_2014.Rows(0).Item("FK2") = form13_DB.FK2
        Main_Form.TableFormationTmp2_2014.Rows(0).Item("CKL") = form13_DB.CKL
        Main_Form.TableFormationTmp2_2014.Rows(0).Item("CKR") = form13_DB.CKR
        Main_Form.TableFormationTmp2_2014.Rows(0).Item("Pen") = form13_DB.Penalties
        Main_Form.TableFormationTmp2_2014.Rows(0).Item("Cap") = form13_DB.Capitaine
        Main_Form.TableFormationTmp2_2014.Rows(0).Item("GamePlanB") = form13_DB.ModifierPlanJeuB       ' Positif
        Main_Form.TableFormationTmp2_2014.Rows(0).Item("GamePlanA") = form13_DB.ModifierPlanJeuA       ' Negatif
        Main_Form.TableFormationTmp2_2014.Rows(0).Item("GamePlanY") = form13_DB.ModifierPlanJeuY       ' SideIn
        Main_Form.TableFormationTmp2_2014.Rows(0).Item("GamePlanX") = form13_DB.ModifierPlanJeuX       ' SideOut
    End Sub

End Class
