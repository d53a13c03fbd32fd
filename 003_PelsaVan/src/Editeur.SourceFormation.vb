' Fills a temporary formation table with one team from the 2010 data and shows it in a grid. A
' team slot number picks entries from three parallel arrays in Parametres_2010: rosters, shirt
' numbers and formations. Each entry is assigned to a shared object whose properties are then
' copied into the table row by row. Each player ID from the roster is looked up in
' TableJoueurs_OF2 to fill that row's Index and Nom. Rows 0 to 31 stand for the 32 roster places
' in order, and row 0 also holds the team-wide set-piece and tactics values. The table must
' already hold at least 32 rows before the call.
Imports System.Xml.XPath
Imports System.Data.OleDb
Imports System.Xml.Serialization
Imports System.Data.SqlClient
Imports PESLib.Player

Partial Public Class Editeur
    Inherits FormExtended

    ''' <summary>
    ''' Index is the team slot. A value from 0 to 399 reloads the table from that slot. Any other
    ''' value leaves the table as it was but still rebinds the grid.
    ''' </summary>
    Private Sub ChargerTeamdansTableFormationTMP_OF2(ByVal index As Integer)

        ' And evaluates both sides, which is harmless here. For example, index 400 or -1 skips all
        ' loading and goes straight to the grid binding at the end.
        If index >= 0 And index < 400 Then
            ' RosterData and NumberData must be assigned before any Pl or NPl property is read.
            ' Those properties are read from these same shared objects, which are reused on every
            ' call and would otherwise still describe the previous team.
            Parametres_2010.rost10.RosterData = Parametres_2010.rosters_OF2010(index)
            Parametres_2010.numb10.NumberData = Parametres_2010.numbers_OF2010(index)
            ' Row n receives roster place n+1, so row 0 gets NPl1 and row 31 gets NPl32. Rows(31)
            ' throws if the table has fewer than 32 rows.
            TableFormationTmp_OF2.Rows(0).Item("N°") = Parametres_2010.numb10.NPl1
            TableFormationTmp_OF2.Rows(1).Item("N°") = Parametres_2010.numb10.NPl2
            TableFormationTmp_OF2.Rows(2).Item("N°") = Parametres_2010.numb10.NPl3
            TableFormationTmp_OF2.Rows(3).Item("N°") = Parametres_2010.numb10.NPl4
            TableFormationTmp_OF2.Rows(4).Item("N°") = Parametres_2010.numb10.NPl5
            TableFormationTmp_OF2.Rows(5).Item("N°") = Parametres_2010.numb10.NPl6
            TableFormationTmp_OF2.Rows(6).Item("N°") = Parametres_2010.numb10.NPl7
            TableFormationTmp_OF2.Rows(7).Item("N°") = Parametres_2010.numb10.NPl8
            TableFormationTmp_OF2.Rows(8).Item("N°") = Parametres_2010.numb10.NPl9
            TableFormationTmp_OF2.Rows(9).Item("N°") = Parametres_2010.numb10.NPl10
            TableFormationTmp_OF2.Rows(10).Item("N°") = Parametres_2010.numb10.NPl11
            TableFormationTmp_OF2.Rows(11).Item("N°") = Parametres_2010.numb10.NPl12
            TableFormationTmp_OF2.Rows(12).Item("N°") = Parametres_2010.numb10.NPl13
            TableFormationTmp_OF2.Rows(13).Item("N°") = Parametres_2010.numb10.NPl14
            TableFormationTmp_OF2.Rows(14).Item("N°") = Parametres_2010.numb10.NPl15
            TableFormationTmp_OF2.Rows(15).Item("N°") = Parametres_2010.numb10.NPl16
            TableFormationTmp_OF2.Rows(16).Item("N°") = Parametres_2010.numb10.NPl17
            TableFormationTmp_OF2.Rows(17).Item("N°") = Parametres_2010.numb10.NPl18
            TableFormationTmp_OF2.Rows(18).Item("N°") = Parametres_2010.numb10.NPl19
            TableFormationTmp_OF2.Rows(19).Item("N°") = Parametres_2010.numb10.NPl20
            TableFormationTmp_OF2.Rows(20).Item("N°") = Parametres_2010.numb10.NPl21
            TableFormationTmp_OF2.Rows(21).Item("N°") = Parametres_2010.numb10.NPl22
            TableFormationTmp_OF2.Rows(22).Item("N°") = Parametres_2010.numb10.NPl23
            TableFormationTmp_OF2.Rows(23).Item("N°") = Parametres_2010.numb10.NPl24
            TableFormationTmp_OF2.Rows(24).Item("N°") = Parametres_2010.numb10.NPl25
            TableFormationTmp_OF2.Rows(25).Item("N°") = Parametres_2010.numb10.NPl26
            TableFormationTmp_OF2.Rows(26).Item("N°") = Parametres_2010.numb10.NPl27
            TableFormationTmp_OF2.Rows(27).Item("N°") = Parametres_2010.numb10.NPl28
            TableFormationTmp_OF2.Rows(28).Item("N°") = Parametres_2010.numb10.NPl29
            TableFormationTmp_OF2.Rows(29).Item("N°") = Parametres_2010.numb10.NPl30
            TableFormationTmp_OF2.Rows(30).Item("N°") = Parametres_2010.numb10.NPl31
            TableFormationTmp_OF2.Rows(31).Item("N°") = Parametres_2010.numb10.NPl32

            ' IDJoueur has to be filled for all 32 rows before the lookup loop below, because that
            ' loop reads the IDs back from the table rather than from rost10.
            TableFormationTmp_OF2.Rows(0).Item("IDJoueur") = Parametres_2010.rost10.Pl1
            TableFormationTmp_OF2.Rows(1).Item("IDJoueur") = Parametres_2010.rost10.Pl2
            TableFormationTmp_OF2.Rows(2).Item("IDJoueur") = Parametres_2010.rost10.Pl3
            TableFormationTmp_OF2.Rows(3).Item("IDJoueur") = Parametres_2010.rost10.Pl4
            TableFormationTmp_OF2.Rows(4).Item("IDJoueur") = Parametres_2010.rost10.Pl5
            TableFormationTmp_OF2.Rows(5).Item("IDJoueur") = Parametres_2010.rost10.Pl6
            TableFormationTmp_OF2.Rows(6).Item("IDJoueur") = Parametres_2010.rost10.Pl7
            TableFormationTmp_OF2.Rows(7).Item("IDJoueur") = Parametres_2010.rost10.Pl8
            TableFormationTmp_OF2.Rows(8).Item("IDJoueur") = Parametres_2010.rost10.Pl9
            TableFormationTmp_OF2.Rows(9).Item("IDJoueur") = Parametres_2010.rost10.Pl10
            TableFormationTmp_OF2.Rows(10).Item("IDJoueur") = Parametres_2010.rost10.Pl11
            TableFormationTmp_OF2.Rows(11).Item("IDJoueur") = Parametres_2010.rost10.Pl12
            TableFormationTmp_OF2.Rows(12).Item("IDJoueur") = Parametres_2010.rost10.Pl13
            TableFormationTmp_OF2.Rows(13).Item("IDJoueur") = Parametres_2010.rost10.Pl14
            TableFormationTmp_OF2.Rows(14).Item("IDJoueur") = Parametres_2010.rost10.Pl15
            TableFormationTmp_OF2.Rows(15).Item("IDJoueur") = Parametres_2010.rost10.Pl16
            TableFormationTmp_OF2.Rows(16).Item("IDJoueur") = Parametres_2010.rost10.Pl17
            TableFormationTmp_OF2.Rows(17).Item("IDJoueur") = Parametres_2010.rost10.Pl18
            TableFormationTmp_OF2.Rows(18).Item("IDJoueur") = Parametres_2010.rost10.Pl19
            TableFormationTmp_OF2.Rows(19).Item("IDJoueur") = Parametres_2010.rost10.Pl20
            TableFormationTmp_OF2.Rows(20).Item("IDJoueur") = Parametres_2010.rost10.Pl21
            TableFormationTmp_OF2.Rows(21).Item("IDJoueur") = Parametres_2010.rost10.Pl22
            TableFormationTmp_OF2.Rows(22).Item("IDJoueur") = Parametres_2010.rost10.Pl23
            TableFormationTmp_OF2.Rows(23).Item("IDJoueur") = Parametres_2010.rost10.Pl24
            TableFormationTmp_OF2.Rows(24).Item("IDJoueur") = Parametres_2010.rost10.Pl25
            TableFormationTmp_OF2.Rows(25).Item("IDJoueur") = Parametres_2010.rost10.Pl26
            TableFormationTmp_OF2.Rows(26).Item("IDJoueur") = Parametres_2010.rost10.Pl27
            TableFormationTmp_OF2.Rows(27).Item("IDJoueur") = Parametres_2010.rost10.Pl28
            TableFormationTmp_OF2.Rows(28).Item("IDJoueur") = Parametres_2010.rost10.Pl29
            TableFormationTmp_OF2.Rows(29).Item("IDJoueur") = Parametres_2010.rost10.Pl30
            TableFormationTmp_OF2.Rows(30).Item("IDJoueur") = Parametres_2010.rost10.Pl31
            TableFormationTmp_OF2.Rows(31).Item("IDJoueur") = Parametres_2010.rost10.Pl32

            'ici chercher par rapport à l'index du joueur dans la table principale,son nom et ainsi le remplacer par rapport au numéro de maillot et 
            Dim viewjoueursOF2 As DataView
            ' The view covers the whole player table and is used only to map a roster player ID to
            ' that player's Index and Nom.
            viewjoueursOF2 = New DataView()
            viewjoueursOF2.Table = TableJoueurs_OF2

            Dim NDej As String
            Dim nomj As String
            Dim found2 As Integer

            ' One pass per roster place, covering the same 32 rows that were filled above.
            For nmax As Integer = 0 To 31 Step 1

                ' DataView.Find searches on the Sort key, so Sort must name PlayerID before Find
                ' is called. The same value is set on every pass.
                viewjoueursOF2.Sort = "PlayerID"

                ' Find returns the position of the matching row within the sorted view, or -1 when
                ' no row has that PlayerID.
                found2 = viewjoueursOF2.Find(TableFormationTmp_OF2.Rows(nmax).Item("IDJoueur"))

                ' When there is no match, Index becomes 0 (an empty slot) and Nom empty, so no
                ' value from the previously loaded team remains. Index is stored as text from
                ' ToString.
                If found2 >= 0 Then
                    ' found2 is a position in the sorted view, not in TableJoueurs_OF2, so the row
                    ' is read through the view. Both values are converted with ToString before
                    ' being stored.
                    NDej = viewjoueursOF2(found2).Item("Index").ToString
                    nomj = viewjoueursOF2(found2).Item("Nom").ToString
                    TableFormationTmp_OF2.Rows(nmax).Item("Index") = NDej
                    TableFormationTmp_OF2.Rows(nmax).Item("Nom") = nomj
                Else
                    TableFormationTmp_OF2.Rows(nmax).Item("Index") = 0
                    TableFormationTmp_OF2.Rows(nmax).Item("Nom") = ""
                End If


            Next

            ' Formation data is loaded only after the player loop. form10_OF is another shared
            ' object, so its properties describe this team only from this assignment on.
            Parametres_2010.form10_OF.formationData = Parametres_2010.formation_OF2010(index)

            ' Only rows 1 to 10 (places 2 to 11) get coordinates. Row 0 and rows 11 to 31 keep
            ' whatever X and Y values they already had.
            TableFormationTmp_OF2.Rows(1).Item("PlayerPositionX") = Parametres_2010.form10_OF.PlayerPosition2X
            TableFormationTmp_OF2.Rows(2).Item("PlayerPositionX") = Parametres_2010.form10_OF.PlayerPosition3X
            TableFormationTmp_OF2.Rows(3).Item("PlayerPositionX") = Parametres_2010.form10_OF.PlayerPosition4X
            TableFormationTmp_OF2.Rows(4).Item("PlayerPositionX") = Parametres_2010.form10_OF.PlayerPosition5X
            TableFormationTmp_OF2.Rows(5).Item("PlayerPositionX") = Parametres_2010.form10_OF.PlayerPosition6X
            TableFormationTmp_OF2.Rows(6).Item("PlayerPositionX") = Parametres_2010.form10_OF.PlayerPosition7X
            TableFormationTmp_OF2.Rows(7).Item("PlayerPositionX") = Parametres_2010.form10_OF.PlayerPosition8X
            TableFormationTmp_OF2.Rows(8).Item("PlayerPositionX") = Parametres_2010.form10_OF.PlayerPosition9X
            TableFormationTmp_OF2.Rows(9).Item("PlayerPositionX") = Parametres_2010.form10_OF.PlayerPosition10X
            TableFormationTmp_OF2.Rows(10).Item("PlayerPositionX") = Parametres_2010.form10_OF.PlayerPosition11X
            TableFormationTmp_OF2.Rows(1).Item("PlayerPositionY") = Parametres_2010.form10_OF.PlayerPosition2Y
            TableFormationTmp_OF2.Rows(2).Item("PlayerPositionY") = Parametres_2010.form10_OF.PlayerPosition3Y
            TableFormationTmp_OF2.Rows(3).Item("PlayerPositionY") = Parametres_2010.form10_OF.PlayerPosition4Y
            TableFormationTmp_OF2.Rows(4).Item("PlayerPositionY") = Parametres_2010.form10_OF.PlayerPosition5Y
            TableFormationTmp_OF2.Rows(5).Item("PlayerPositionY") = Parametres_2010.form10_OF.PlayerPosition6Y
            TableFormationTmp_OF2.Rows(6).Item("PlayerPositionY") = Parametres_2010.form10_OF.PlayerPosition7Y
            TableFormationTmp_OF2.Rows(7).Item("PlayerPositionY") = Parametres_2010.form10_OF.PlayerPosition8Y
            TableFormationTmp_OF2.Rows(8).Item("PlayerPositionY") = Parametres_2010.form10_OF.PlayerPosition9Y
            TableFormationTmp_OF2.Rows(9).Item("PlayerPositionY") = Parametres_2010.form10_OF.PlayerPosition10Y
            TableFormationTmp_OF2.Rows(10).Item("PlayerPositionY") = Parametres_2010.form10_OF.PlayerPosition11Y

            ' Position values are set for the first 11 places, row 0 included, with row 0 taking
            ' PlayerPositionGK. Rows 11 to 31 get no position from this method.
            TableFormationTmp_OF2.Rows(0).Item("PlayerPosition") = Parametres_2010.form10_OF.PlayerPositionGK
            TableFormationTmp_OF2.Rows(1).Item("PlayerPosition") = Parametres_2010.form10_OF.PlayerPosition2
            TableFormationTmp_OF2.Rows(2).Item("PlayerPosition") = Parametres_2010.form10_OF.PlayerPosition3
            TableFormationTmp_OF2.Rows(3).Item("PlayerPosition") = Parametres_2010.form10_OF.PlayerPosition4
            TableFormationTmp_OF2.Rows(4).Item("PlayerPosition") = Parametres_2010.form10_OF.PlayerPosition5
            TableFormationTmp_OF2.Rows(5).Item("PlayerPosition") = Parametres_2010.form10_OF.PlayerPosition6
            TableFormationTmp_OF2.Rows(6).Item("PlayerPosition") = Parametres_2010.form10_OF.PlayerPosition7
            TableFormationTmp_OF2.Rows(7).Item("PlayerPosition") = Parametres_2010.form10_OF.PlayerPosition8
            TableFormationTmp_OF2.Rows(8).Item("PlayerPosition") = Parametres_2010.form10_OF.PlayerPosition9
            TableFormationTmp_OF2.Rows(9).Item("PlayerPosition") = Parametres_2010.form10_OF.PlayerPosition10
            TableFormationTmp_OF2.Rows(10).Item("PlayerPosition") = Parametres_2010.form10_OF.PlayerPosition11


            ' Set-piece takers and the captain belong to the team, not to one player, so they are
            ' all stored on row 0. Any code reading them must look there.
            TableFormationTmp_OF2.Rows(0).Item("FKL") = Parametres_2010.form10_OF.FKL
            TableFormationTmp_OF2.Rows(0).Item("FKS") = Parametres_2010.form10_OF.FKS
            TableFormationTmp_OF2.Rows(0).Item("FK2") = Parametres_2010.form10_OF.FK2
            TableFormationTmp_OF2.Rows(0).Item("CKL") = Parametres_2010.form10_OF.CKL
            TableFormationTmp_OF2.Rows(0).Item("CKR") = Parametres_2010.form10_OF.CKR
            TableFormationTmp_OF2.Rows(0).Item("Pen") = Parametres_2010.form10_OF.Penalties
            TableFormationTmp_OF2.Rows(0).Item("Cap") = Parametres_2010.form10_OF.Capitaine

            ' Game plan and tactical settings follow the same rule and are stored only on row 0.
            ' The other rows' values in these columns are left untouched.
            TableFormationTmp_OF2.Rows(0).Item("GamePlanB") = Parametres_2010.form10_OF.ModifierPlanJeuB
            TableFormationTmp_OF2.Rows(0).Item("GamePlanA") = Parametres_2010.form10_OF.ModifierPlanJeuA
            TableFormationTmp_OF2.Rows(0).Item("GamePlanY") = Parametres_2010.form10_OF.ModifierPlanJeuY
            TableFormationTmp_OF2.Rows(0).Item("GamePlanX") = Parametres_2010.form10_OF.ModifierPlanJeuX
            TableFormationTmp_OF2.Rows(0).Item("OverlapCB") = Parametres_2010.form10_OF.DebordAC
            TableFormationTmp_OF2.Rows(0).Item("JoueurMontantAttaque") = Parametres_2010.form10_OF.JoueurMontantAtt1
            TableFormationTmp_OF2.Rows(0).Item("JoueurMontantAttaque2") = Parametres_2010.form10_OF.JoueurMontantAtt2
            TableFormationTmp_OF2.Rows(0).Item("JoueurMontantAttaque3") = Parametres_2010.form10_OF.JoueurMontantAtt3
            TableFormationTmp_OF2.Rows(0).Item("PlayerSupport") = Parametres_2010.form10_OF.Player_Support
            TableFormationTmp_OF2.Rows(0).Item("SupportRange") = Parametres_2010.form10_OF.Support_Range
            TableFormationTmp_OF2.Rows(0).Item("PositionSwitch") = Parametres_2010.form10_OF.Position_Switch
            TableFormationTmp_OF2.Rows(0).Item("AttackingStyle") = Parametres_2010.form10_OF.Attacking_Style
            TableFormationTmp_OF2.Rows(0).Item("Pressing") = Parametres_2010.form10_OF.Pressing
            TableFormationTmp_OF2.Rows(0).Item("DefensiveLine") = Parametres_2010.form10_OF.Defensive_Line
            TableFormationTmp_OF2.Rows(0).Item("Compactness") = Parametres_2010.form10_OF.Compactness
            TableFormationTmp_OF2.Rows(0).Item("DefensiveStrategy") = Parametres_2010.form10_OF.Defensive_Strategy


        End If
        ' This line is outside the If, so the grid is rebound even when the index was rejected. In
        ' that case it shows the table's previous contents.
        DataGridView17.DataSource = TableFormationTmp_OF2
    End Sub

End Class
