' Copies players between the national-team and club sides of the 2011 option-file data, and loads
' one team's roster, shirt numbers and formation into a grid table. ConserverJoueurImportTeam_OF2
' takes each source player linked to the destination team and overwrites the first player row by
' name with the source's record. It re-reads that row with LireDataPlayer, then points the
' matching slot of the other team's roster at that row's PlayerID. It uses shared form state:
' table, Players_Data_2011, Rosters_Numbers_Data_2011 and TableFormationTMPImport_OF2, which
' ChargerTeamdansTableFormationTMPImport_OF2 refills before each lookup.
' ChargerTeamdansTableFormationTMPOF1 fills TableFormationTmpOF1 from roster, number and formation
' blocks and resolves names through table.
Imports PelsaVan.Parametres_2011

Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended


#Region "Function OF"


    ''' <summary>
    ''' DestIDTeam picks the branch: 0 to 85 are national teams and 86 to 273 are clubs, and any
    ''' other value changes nothing. The caller's ViewOF keeps the RowFilter set here, and its
    ''' ViewTeam keeps the Table and Sort set here. The caller's ViewSave reference is not replaced,
    ''' because it is passed ByVal.
    ''' </summary>
    Private Sub ConserverJoueurImportTeam_OF2(ByVal DestIDTeam As Integer, ByVal ViewTeam As DataView, ByVal ViewOF As DataView, ByVal ViewSave As DataView)


        Dim i As Integer
        Dim Selectclub As Integer




        Select Case DestIDTeam


            Case 0 To 85 ' Selecciones Nacionales
                Dim Selectselnat As String = DestIDTeam.ToString
                ' Keeps the players of national team DestIDTeam who also belong to a club (Team >=
                ' 0). For each of them, the club roster is the one patched below.
                ViewOF.RowFilter = "SelNat =  '" & Selectselnat & "' and Team >=0"
                Dim rowCountOF As Integer = ViewOF.Count()


                For i = 0 To rowCountOF - 1

                    ' The destination is the first row, in ascending Nom order, among players with
                    ' PlayerID above 0. The view is rebuilt on each pass so that it sees the table
                    ' as the previous pass left it. If no row qualifies, ViewSave(0) throws.
                    ViewSave = New DataView(table)
                    ViewSave.Sort = "Nom ASC"
                    ViewSave.RowFilter = "PlayerID >0"
                    Dim indexJoueur = ViewSave(0)("Index")
                    Dim PlayerID = ViewSave(0)("PlayerID")

                    Dim IDJoueur As String = ViewOF(i)("PlayerID")
                    Dim index As Integer = ViewOF(i)("Index")
                    Dim Nom As String = ViewOF(i)("Nom")
                    Selectclub = ViewOF(i)("Team")

                    ' Loads the source player's club into TableFormationTMPImport_OF2, so the
                    ' IDJoueur lookup below finds that player's slot in the club.
                    ChargerTeamdansTableFormationTMPImport_OF2(Selectclub)

                    ViewTeam.Table = TableFormationTMPImport_OF2


                    players_OF2011(index) = New Byte(215) {}

                    ' Player records start after a 4-byte header and are 220 bytes apart, and 216
                    ' bytes of each are copied. For index 10 the source starts at 4 + 2200 = 2204.
                    ' The bytes pass through players_OF2011(index) and then overwrite the
                    ' destination record at indexJoueur.
                    Buffer.BlockCopy(Players_Data_2011, 4 + (220 * index), players_OF2011(index), 0, 216)
                    Buffer.BlockCopy(players_OF2011(index), 0, Players_Data_2011, 4 + (220 * indexJoueur), 216)


                    ' Refreshes the destination row from the bytes just written, before the
                    ' assignments below replace its team links.
                    LireDataPlayer(indexJoueur)

                    ' The destination row turns into a club member, as the club roster patched below
                    ' says. Its Team and club number come from the source's club and club number, and
                    ' the national-team fields are set to -1.
                    table.Rows(indexJoueur)("SelNat") = -1
                    table.Rows(indexJoueur)("Team") = ViewOF(i)("Team")
                    table.Rows(indexJoueur)("Other") = -1
                    table.Rows(indexJoueur)("FreePlayers") = -1
                    table.Rows(indexJoueur)("NumeroSelNat") = -1
                    table.Rows(indexJoueur)("NumeroClub") = ViewOF(i)("NumeroClub")

                    ' Find needs the sort key set first. It returns -1 when the source's PlayerID
                    ' is not in the loaded roster, and in that case no roster bytes change.
                    ViewTeam.Sort = "IDJoueur"
                    Dim loc As Integer = ViewTeam.Find(IDJoueur)


                    If loc >= 0 Then

                        ' IDLigne is the roster slot, 0 to 31, that the source player occupied in
                        ' the loaded team.
                        Dim Line As Integer = ViewTeam(loc)("IDLigne").ToString

                        Dim Rosters_Numbers_OF2011 As Byte()() = New Byte(31)() {}
                        Dim Byte_IDJoueurOF As Byte() = New Byte(3) {}

                        Rosters_Numbers_OF2011(Line) = New Byte(3) {}


                        ' The destination's PlayerID is written in the machine's byte order into
                        ' slot Line of the club's block. Team blocks are 164 bytes apart after a
                        ' 4-byte header and slots are 4 bytes, so club 100, slot 3 lands at 4 +
                        ' 16400 + 12 = 16416.
                        Byte_IDJoueurOF = BitConverter.GetBytes(PlayerID)
                        Buffer.BlockCopy(Byte_IDJoueurOF, 0, Rosters_Numbers_Data_2011, 4 + (164 * Selectclub) + (4 * Line), 4)

                    End If

                Next

            Case 86 To 273 'clubs

                Dim Selectclub1 As String = DestIDTeam.ToString
                ' Keeps the players of club DestIDTeam who are also in a national team (SelNat >=
                ' 0). For each of them, the national roster is the one patched below.
                ViewOF.RowFilter = "Team =  '" & Selectclub1 & "' and SelNat >=0"
                Dim rowCountOF As Integer = ViewOF.Count()
                ' The grid is bound to the ViewSave that was passed in. The views created in the
                ' loop replace only the local variable, so the grid does not see them.
                Show_Tables.DataGridView1.DataSource = ViewSave


                For i = 0 To rowCountOF - 1

                    ViewSave = New DataView(table)
                    ViewSave.Sort = "Nom ASC"
                    ViewSave.RowFilter = "PlayerID >0"
                    Dim indexJoueur = ViewSave(0)("Index")
                    Dim PlayerID = ViewSave(0)("PlayerID")
                    Dim IDJoueur As String = ViewOF(i)("PlayerID")
                    Dim index As Integer = ViewOF(i)("Index")
                    Dim Nom As String = ViewOF(i)("Nom")
                    ' The source's national team number selects both the roster loaded next and
                    ' the block written at the end of this pass.
                    Dim Selectselnat As Integer = ViewOF(i)("SelNat")


                    ChargerTeamdansTableFormationTMPImport_OF2(Selectselnat)

                    ViewTeam.Table = TableFormationTMPImport_OF2


                    players_OF2011(index) = New Byte(215) {}

                    Buffer.BlockCopy(Players_Data_2011, 4 + (220 * index), players_OF2011(index), 0, 216)
                    Buffer.BlockCopy(players_OF2011(index), 0, Players_Data_2011, 4 + (220 * indexJoueur), 216)


                    ' Unlike the national-team branch, this branch does not rewrite the
                    ' destination row's team fields in table.
                    LireDataPlayer(indexJoueur)


                    ViewTeam.Sort = "IDJoueur"
                    Dim loc As Integer = ViewTeam.Find(IDJoueur)


                    If loc >= 0 Then

                        Dim Line As Integer = ViewTeam(loc)("IDLigne").ToString

                        Dim Rosters_Numbers_OF2011 As Byte()() = New Byte(31)() {}
                        Dim Byte_IDJoueurOF As Byte() = New Byte(4) {}

                        Rosters_Numbers_OF2011(Line) = New Byte(4) {}


                        Byte_IDJoueurOF = BitConverter.GetBytes(PlayerID)
                        ' Same layout as the club case but indexed by national team number. For
                        ' example, team 5, slot 0 lands at 4 + 820 = 824.
                        Buffer.BlockCopy(Byte_IDJoueurOF, 0, Rosters_Numbers_Data_2011, 4 + (164 * Selectselnat) + (4 * Line), 4)

                    End If

                Next


        End Select

    End Sub

    ''' <summary>
    ''' Fills the first 32 rows of TableFormationTmpOF1 for team index, taking player IDs from
    ''' rosters_OF2011 and shirt numbers and formation from the Parametres_2012 arrays. The table
    ''' must already hold at least 32 rows, because rows are addressed by position and never added.
    ''' </summary>
    Private Sub ChargerTeamdansTableFormationTMPOF1(ByVal index As Integer)


        ' Assigning RosterData and NumberData supplies the Pl1–Pl32 and NPl1–NPl32 values read
        ' below. Row i takes slot i + 1.
        rost11.RosterData = rosters_OF2011(index)

        numb11.NumberData = Parametres_2012.numbers_OF2012(index)

        TableFormationTmpOF1.Rows(0).Item("N°") = numb11.NPl1
        TableFormationTmpOF1.Rows(1).Item("N°") = numb11.NPl2
        TableFormationTmpOF1.Rows(2).Item("N°") = numb11.NPl3
        TableFormationTmpOF1.Rows(3).Item("N°") = numb11.NPl4
        TableFormationTmpOF1.Rows(4).Item("N°") = numb11.NPl5
        TableFormationTmpOF1.Rows(5).Item("N°") = numb11.NPl6
        TableFormationTmpOF1.Rows(6).Item("N°") = numb11.NPl7
        TableFormationTmpOF1.Rows(7).Item("N°") = numb11.NPl8
        TableFormationTmpOF1.Rows(8).Item("N°") = numb11.NPl9
        TableFormationTmpOF1.Rows(9).Item("N°") = numb11.NPl10
        TableFormationTmpOF1.Rows(10).Item("N°") = numb11.NPl11
        TableFormationTmpOF1.Rows(11).Item("N°") = numb11.NPl12
        TableFormationTmpOF1.Rows(12).Item("N°") = numb11.NPl13
        TableFormationTmpOF1.Rows(13).Item("N°") = numb11.NPl14
        TableFormationTmpOF1.Rows(14).Item("N°") = numb11.NPl15
        TableFormationTmpOF1.Rows(15).Item("N°") = numb11.NPl16
        TableFormationTmpOF1.Rows(16).Item("N°") = numb11.NPl17
        TableFormationTmpOF1.Rows(17).Item("N°") = numb11.NPl18
        TableFormationTmpOF1.Rows(18).Item("N°") = numb11.NPl19
        TableFormationTmpOF1.Rows(19).Item("N°") = numb11.NPl20
        TableFormationTmpOF1.Rows(20).Item("N°") = numb11.NPl21
        TableFormationTmpOF1.Rows(21).Item("N°") = numb11.NPl22
        TableFormationTmpOF1.Rows(22).Item("N°") = numb11.NPl23
        TableFormationTmpOF1.Rows(23).Item("N°") = numb11.NPl24
        TableFormationTmpOF1.Rows(24).Item("N°") = numb11.NPl25
        TableFormationTmpOF1.Rows(25).Item("N°") = numb11.NPl26
        TableFormationTmpOF1.Rows(26).Item("N°") = numb11.NPl27
        TableFormationTmpOF1.Rows(27).Item("N°") = numb11.NPl28
        TableFormationTmpOF1.Rows(28).Item("N°") = numb11.NPl29
        TableFormationTmpOF1.Rows(29).Item("N°") = numb11.NPl30
        TableFormationTmpOF1.Rows(30).Item("N°") = numb11.NPl31
        TableFormationTmpOF1.Rows(31).Item("N°") = numb11.NPl32


        TableFormationTmpOF1.Rows(0).Item("IDJoueur") = rost11.Pl1
        TableFormationTmpOF1.Rows(1).Item("IDJoueur") = rost11.Pl2
        TableFormationTmpOF1.Rows(2).Item("IDJoueur") = rost11.Pl3
        TableFormationTmpOF1.Rows(3).Item("IDJoueur") = rost11.Pl4
        TableFormationTmpOF1.Rows(4).Item("IDJoueur") = rost11.Pl5
        TableFormationTmpOF1.Rows(5).Item("IDJoueur") = rost11.Pl6
        TableFormationTmpOF1.Rows(6).Item("IDJoueur") = rost11.Pl7
        TableFormationTmpOF1.Rows(7).Item("IDJoueur") = rost11.Pl8
        TableFormationTmpOF1.Rows(8).Item("IDJoueur") = rost11.Pl9
        TableFormationTmpOF1.Rows(9).Item("IDJoueur") = rost11.Pl10
        TableFormationTmpOF1.Rows(10).Item("IDJoueur") = rost11.Pl11
        TableFormationTmpOF1.Rows(11).Item("IDJoueur") = rost11.Pl12
        TableFormationTmpOF1.Rows(12).Item("IDJoueur") = rost11.Pl13
        TableFormationTmpOF1.Rows(13).Item("IDJoueur") = rost11.Pl14
        TableFormationTmpOF1.Rows(14).Item("IDJoueur") = rost11.Pl15
        TableFormationTmpOF1.Rows(15).Item("IDJoueur") = rost11.Pl16
        TableFormationTmpOF1.Rows(16).Item("IDJoueur") = rost11.Pl17
        TableFormationTmpOF1.Rows(17).Item("IDJoueur") = rost11.Pl18
        TableFormationTmpOF1.Rows(18).Item("IDJoueur") = rost11.Pl19
        TableFormationTmpOF1.Rows(19).Item("IDJoueur") = rost11.Pl20
        TableFormationTmpOF1.Rows(20).Item("IDJoueur") = rost11.Pl21
        TableFormationTmpOF1.Rows(21).Item("IDJoueur") = rost11.Pl22
        TableFormationTmpOF1.Rows(22).Item("IDJoueur") = rost11.Pl23
        TableFormationTmpOF1.Rows(23).Item("IDJoueur") = rost11.Pl24
        TableFormationTmpOF1.Rows(24).Item("IDJoueur") = rost11.Pl25
        TableFormationTmpOF1.Rows(25).Item("IDJoueur") = rost11.Pl26
        TableFormationTmpOF1.Rows(26).Item("IDJoueur") = rost11.Pl27
        TableFormationTmpOF1.Rows(27).Item("IDJoueur") = rost11.Pl28
        TableFormationTmpOF1.Rows(28).Item("IDJoueur") = rost11.Pl29
        TableFormationTmpOF1.Rows(29).Item("IDJoueur") = rost11.Pl30
        TableFormationTmpOF1.Rows(30).Item("IDJoueur") = rost11.Pl31
        TableFormationTmpOF1.Rows(31).Item("IDJoueur") = rost11.Pl32

        ' Resolves each slot's player ID against table by PlayerID to fill Index and Nom. A slot
        ' whose ID is not found keeps whatever Index and Nom it already held.
        Dim ViewPlayerName As New DataView
        ViewPlayerName.Table = table
        Dim i As Integer

        For i = 0 To 31
            ViewPlayerName.Sort = "PlayerID"
            Dim loc As Integer = ViewPlayerName.Find(TableFormationTmpOF1.Rows(i)("IDJoueur"))

            If loc >= 0 Then

                Dim IndexJoueur As String = ViewPlayerName(loc)("Index").ToString
                Dim Nom As String = ViewPlayerName(loc)("Nom").ToString

                TableFormationTmpOF1.Rows(i)("Index") = IndexJoueur
                TableFormationTmpOF1.Rows(i)("Nom") = Nom


            End If
        Next


        ' Only rows 0 to 10 receive formation data. Row 0 gets PlayerPositionGK as its position
        ' but no X or Y value.
        form11_OF.formationData = Parametres_2012.formation_OF2012(index)

        TableFormationTmpOF1.Rows(1).Item("PlayerPositionX") = form11_OF.PlayerPosition2X
        TableFormationTmpOF1.Rows(2).Item("PlayerPositionX") = form11_OF.PlayerPosition3X
        TableFormationTmpOF1.Rows(3).Item("PlayerPositionX") = form11_OF.PlayerPosition4X
        TableFormationTmpOF1.Rows(4).Item("PlayerPositionX") = form11_OF.PlayerPosition5X
        TableFormationTmpOF1.Rows(5).Item("PlayerPositionX") = form11_OF.PlayerPosition6X
        TableFormationTmpOF1.Rows(6).Item("PlayerPositionX") = form11_OF.PlayerPosition7X
        TableFormationTmpOF1.Rows(7).Item("PlayerPositionX") = form11_OF.PlayerPosition8X
        TableFormationTmpOF1.Rows(8).Item("PlayerPositionX") = form11_OF.PlayerPosition9X
        TableFormationTmpOF1.Rows(9).Item("PlayerPositionX") = form11_OF.PlayerPosition10X
        TableFormationTmpOF1.Rows(10).Item("PlayerPositionX") = form11_OF.PlayerPosition11X

        TableFormationTmpOF1.Rows(1).Item("PlayerPositionY") = form11_OF.PlayerPosition2Y
        TableFormationTmpOF1.Rows(2).Item("PlayerPositionY") = form11_OF.PlayerPosition3Y
        TableFormationTmpOF1.Rows(3).Item("PlayerPositionY") = form11_OF.PlayerPosition4Y
        TableFormationTmpOF1.Rows(4).Item("PlayerPositionY") = form11_OF.PlayerPosition5Y
        TableFormationTmpOF1.Rows(5).Item("PlayerPositionY") = form11_OF.PlayerPosition6Y
        TableFormationTmpOF1.Rows(6).Item("PlayerPositionY") = form11_OF.PlayerPosition7Y
        TableFormationTmpOF1.Rows(7).Item("PlayerPositionY") = form11_OF.PlayerPosition8Y
        TableFormationTmpOF1.Rows(8).Item("PlayerPositionY") = form11_OF.PlayerPosition9Y
        TableFormationTmpOF1.Rows(9).Item("PlayerPositionY") = form11_OF.PlayerPosition10Y
        TableFormationTmpOF1.Rows(10).Item("PlayerPositionY") = form11_OF.PlayerPosition11Y

        TableFormationTmpOF1.Rows(0).Item("PlayerPosition") = form11_OF.PlayerPositionGK
        TableFormationTmpOF1.Rows(1).Item("PlayerPosition") = form11_OF.PlayerPosition2
        TableFormationTmpOF1.Rows(2).Item("PlayerPosition") = form11_OF.PlayerPosition3
        TableFormationTmpOF1.Rows(3).Item("PlayerPosition") = form11_OF.PlayerPosition4
        TableFormationTmpOF1.Rows(4).Item("PlayerPosition") = form11_OF.PlayerPosition5
        TableFormationTmpOF1.Rows(5).Item("PlayerPosition") = form11_OF.PlayerPosition6
        TableFormationTmpOF1.Rows(6).Item("PlayerPosition") = form11_OF.PlayerPosition7
        TableFormationTmpOF1.Rows(7).Item("PlayerPosition") = form11_OF.PlayerPosition8
        TableFormationTmpOF1.Rows(8).Item("PlayerPosition") = form11_OF.PlayerPosition9
        TableFormationTmpOF1.Rows(9).Item("PlayerPosition") = form11_OF.PlayerPosition10
        TableFormationTmpOF1.Rows(10).Item("PlayerPosition") = form11_OF.PlayerPosition11

        ' Team-wide settings, meaning set-piece takers, penalty taker, captain and tactics, are
        ' stored on row 0 only.
        TableFormationTmpOF1.Rows(0).Item("FKL") = form11_OF.FKL
        TableFormationTmpOF1.Rows(0).Item("FKS") = form11_OF.FKS
        TableFormationTmpOF1.Rows(0).Item("FK2") = form11_OF.FK2
        TableFormationTmpOF1.Rows(0).Item("CKL") = form11_OF.CKL
        TableFormationTmpOF1.Rows(0).Item("CKR") = form11_OF.CKR

        TableFormationTmpOF1.Rows(0).Item("Pen") = form11_OF.Penalties
        TableFormationTmpOF1.Rows(0).Item("Cap") = form11_OF.Capitaine
        TableFormationTmpOF1.Rows(0).Item("GamePlanB") = form11_OF.ModifierPlanJeuB
        TableFormationTmpOF1.Rows(0).Item("GamePlanA") = form11_OF.ModifierPlanJeuA
        TableFormationTmpOF1.Rows(0).Item("GamePlanY") = form11_OF.ModifierPlanJeuY
        TableFormationTmpOF1.Rows(0).Item("GamePlanX") = form11_OF.ModifierPlanJeuX
        TableFormationTmpOF1.Rows(0).Item("OverlapCB") = form11_OF.DebordAC
        TableFormationTmpOF1.Rows(0).Item("JoueurMontantAttaque") = form11_OF.JoueurMontantAtt1
        TableFormationTmpOF1.Rows(0).Item("JoueurMontantAttaque2") = form11_OF.JoueurMontantAtt2
        TableFormationTmpOF1.Rows(0).Item("JoueurMontantAttaque3") = form11_OF.JoueurMontantAtt3
        TableFormationTmpOF1.Rows(0).Item("PlayerSupport") = form11_OF.Player_Support
        TableFormationTmpOF1.Rows(0).Item("SupportRange") = form11_OF.Support_Range
        TableFormationTmpOF1.Rows(0).Item("PositionSwitch") = form11_OF.Position_Switch
        TableFormationTmpOF1.Rows(0).Item("AttackingStyle") = form11_OF.Attacking_Style
        TableFormationTmpOF1.Rows(0).Item("Pressing") = form11_OF.Pressing
        TableFormationTmpOF1.Rows(0).Item("DefensiveLine") = form11_OF.Defensive_Line
        TableFormationTmpOF1.Rows(0).Item("Compactness") = form11_OF.Compactness



    End Sub


#End Region


End Class
