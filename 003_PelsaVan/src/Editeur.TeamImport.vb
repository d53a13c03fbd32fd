' Imports a team from the OF2 data set over a team of the 2011 data set, for the partial Editeur
' form. The selection handler loads the target team (OF1) and the source team (OF2) into temporary
' tables and shows which players are kept. Once Replaced is "OK", it copies the player records,
' roster IDs, formation and shirt numbers byte by byte from the OF2 buffers into the 2011 buffers,
' then the team names, colours and chants row to row. A separate loader fills
' TableFormationTMPImport_OF2 with numbers, players, positions and set-piece settings for one OF2
' team.
Imports System.Runtime.InteropServices.Marshal
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.Security.Cryptography
Imports PESLib
Imports PESLib.PES13
Imports PESLib.PES12
Imports PESLib.PES11
Imports PESLib.PES10
Imports PESLib.PES09
Imports PESLib.PES08


Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' Context menu holding the team-import entry, closed once an import has finished.
    ''' </summary>
    Friend WithEvents ContextMenuStripListeam As System.Windows.Forms.ContextMenuStrip

    ''' <summary>
    ''' Source team index, taken from ToolStripComboBox2, used as the team offset into every OF2
    ''' buffer and into dtTeam_OF2.
    ''' </summary>
    Dim IDTeamOF2 As Integer

    ''' <summary>
    ''' Fills the first 32 rows of TableFormationTMPImport_OF2 from three byte records of OF2 team
    ''' index: numbers, roster and formation. Each record is parsed by a shared Parametres_2010
    ''' object, so the record must be assigned before its fields are read.
    ''' </summary>
    Private Sub ChargerTeamdansTableFormationTMPImport_OF2(ByVal index As Integer)

        ' Only indexes 0 to 399 are loaded; for -1 or 400 the table keeps whatever it held before.
        If index >= 0 And index < 400 Then

            ' Assigning the raw roster and number bytes lets rost10 and numb10 expose them as the
            ' 32 per-slot fields read below.
            Parametres_2010.rost10.RosterData = Parametres_2010.rosters_OF2010(index)
            Parametres_2010.numb10.NumberData = Parametres_2010.numbers_OF2010(index)

            TableFormationTMPImport_OF2.Rows(0)("N°") = Parametres_2010.numb10.NPl1
            TableFormationTMPImport_OF2.Rows(1)("N°") = Parametres_2010.numb10.NPl2
            TableFormationTMPImport_OF2.Rows(2)("N°") = Parametres_2010.numb10.NPl3
            TableFormationTMPImport_OF2.Rows(3)("N°") = Parametres_2010.numb10.NPl4
            TableFormationTMPImport_OF2.Rows(4)("N°") = Parametres_2010.numb10.NPl5
            TableFormationTMPImport_OF2.Rows(5)("N°") = Parametres_2010.numb10.NPl6
            TableFormationTMPImport_OF2.Rows(6)("N°") = Parametres_2010.numb10.NPl7
            TableFormationTMPImport_OF2.Rows(7)("N°") = Parametres_2010.numb10.NPl8
            TableFormationTMPImport_OF2.Rows(8)("N°") = Parametres_2010.numb10.NPl9
            TableFormationTMPImport_OF2.Rows(9)("N°") = Parametres_2010.numb10.NPl10
            TableFormationTMPImport_OF2.Rows(10)("N°") = Parametres_2010.numb10.NPl11
            TableFormationTMPImport_OF2.Rows(11)("N°") = Parametres_2010.numb10.NPl12
            TableFormationTMPImport_OF2.Rows(12)("N°") = Parametres_2010.numb10.NPl13
            TableFormationTMPImport_OF2.Rows(13)("N°") = Parametres_2010.numb10.NPl14
            TableFormationTMPImport_OF2.Rows(14)("N°") = Parametres_2010.numb10.NPl15
            TableFormationTMPImport_OF2.Rows(15)("N°") = Parametres_2010.numb10.NPl16
            TableFormationTMPImport_OF2.Rows(16)("N°") = Parametres_2010.numb10.NPl17
            TableFormationTMPImport_OF2.Rows(17)("N°") = Parametres_2010.numb10.NPl18
            TableFormationTMPImport_OF2.Rows(18)("N°") = Parametres_2010.numb10.NPl19
            TableFormationTMPImport_OF2.Rows(19)("N°") = Parametres_2010.numb10.NPl20
            TableFormationTMPImport_OF2.Rows(20)("N°") = Parametres_2010.numb10.NPl21
            TableFormationTMPImport_OF2.Rows(21)("N°") = Parametres_2010.numb10.NPl22
            TableFormationTMPImport_OF2.Rows(22)("N°") = Parametres_2010.numb10.NPl23
            TableFormationTMPImport_OF2.Rows(23)("N°") = Parametres_2010.numb10.NPl24
            TableFormationTMPImport_OF2.Rows(24)("N°") = Parametres_2010.numb10.NPl25
            TableFormationTMPImport_OF2.Rows(25)("N°") = Parametres_2010.numb10.NPl26
            TableFormationTMPImport_OF2.Rows(26)("N°") = Parametres_2010.numb10.NPl27
            TableFormationTMPImport_OF2.Rows(27)("N°") = Parametres_2010.numb10.NPl28
            TableFormationTMPImport_OF2.Rows(28)("N°") = Parametres_2010.numb10.NPl29
            TableFormationTMPImport_OF2.Rows(29)("N°") = Parametres_2010.numb10.NPl30
            TableFormationTMPImport_OF2.Rows(30)("N°") = Parametres_2010.numb10.NPl31
            TableFormationTMPImport_OF2.Rows(31)("N°") = Parametres_2010.numb10.NPl32

            TableFormationTMPImport_OF2.Rows(0)("IDJoueur") = Parametres_2010.rost10.Pl1
            TableFormationTMPImport_OF2.Rows(1)("IDJoueur") = Parametres_2010.rost10.Pl2
            TableFormationTMPImport_OF2.Rows(2)("IDJoueur") = Parametres_2010.rost10.Pl3
            TableFormationTMPImport_OF2.Rows(3)("IDJoueur") = Parametres_2010.rost10.Pl4
            TableFormationTMPImport_OF2.Rows(4)("IDJoueur") = Parametres_2010.rost10.Pl5
            TableFormationTMPImport_OF2.Rows(5)("IDJoueur") = Parametres_2010.rost10.Pl6
            TableFormationTMPImport_OF2.Rows(6)("IDJoueur") = Parametres_2010.rost10.Pl7
            TableFormationTMPImport_OF2.Rows(7)("IDJoueur") = Parametres_2010.rost10.Pl8
            TableFormationTMPImport_OF2.Rows(8)("IDJoueur") = Parametres_2010.rost10.Pl9
            TableFormationTMPImport_OF2.Rows(9)("IDJoueur") = Parametres_2010.rost10.Pl10
            TableFormationTMPImport_OF2.Rows(10)("IDJoueur") = Parametres_2010.rost10.Pl11
            TableFormationTMPImport_OF2.Rows(11)("IDJoueur") = Parametres_2010.rost10.Pl12
            TableFormationTMPImport_OF2.Rows(12)("IDJoueur") = Parametres_2010.rost10.Pl13
            TableFormationTMPImport_OF2.Rows(13)("IDJoueur") = Parametres_2010.rost10.Pl14
            TableFormationTMPImport_OF2.Rows(14)("IDJoueur") = Parametres_2010.rost10.Pl15
            TableFormationTMPImport_OF2.Rows(15)("IDJoueur") = Parametres_2010.rost10.Pl16
            TableFormationTMPImport_OF2.Rows(16)("IDJoueur") = Parametres_2010.rost10.Pl17
            TableFormationTMPImport_OF2.Rows(17)("IDJoueur") = Parametres_2010.rost10.Pl18
            TableFormationTMPImport_OF2.Rows(18)("IDJoueur") = Parametres_2010.rost10.Pl19
            TableFormationTMPImport_OF2.Rows(19)("IDJoueur") = Parametres_2010.rost10.Pl20
            TableFormationTMPImport_OF2.Rows(20)("IDJoueur") = Parametres_2010.rost10.Pl21
            TableFormationTMPImport_OF2.Rows(21)("IDJoueur") = Parametres_2010.rost10.Pl22
            TableFormationTMPImport_OF2.Rows(22)("IDJoueur") = Parametres_2010.rost10.Pl23
            TableFormationTMPImport_OF2.Rows(23)("IDJoueur") = Parametres_2010.rost10.Pl24
            TableFormationTMPImport_OF2.Rows(24)("IDJoueur") = Parametres_2010.rost10.Pl25
            TableFormationTMPImport_OF2.Rows(25)("IDJoueur") = Parametres_2010.rost10.Pl26
            TableFormationTMPImport_OF2.Rows(26)("IDJoueur") = Parametres_2010.rost10.Pl27
            TableFormationTMPImport_OF2.Rows(27)("IDJoueur") = Parametres_2010.rost10.Pl28
            TableFormationTMPImport_OF2.Rows(28)("IDJoueur") = Parametres_2010.rost10.Pl29
            TableFormationTMPImport_OF2.Rows(29)("IDJoueur") = Parametres_2010.rost10.Pl30
            TableFormationTMPImport_OF2.Rows(30)("IDJoueur") = Parametres_2010.rost10.Pl31
            TableFormationTMPImport_OF2.Rows(31)("IDJoueur") = Parametres_2010.rost10.Pl32

            ' Player names and indexes come from TableJoueurs_OF2, matched on PlayerID.
            Dim DtView As New DataView
            DtView.Table = TableJoueurs_OF2

            Dim RowIndex As Integer

            For a = 0 To 31

                ' Find searches the column named in Sort, so Sort must be set before the lookup;
                ' RowIndex is a position within the sorted view, which is why the values are read
                ' back through DtView and not from the table.
                DtView.Sort = "PlayerID"

                RowIndex = DtView.Find(TableFormationTMPImport_OF2.Rows(a)("IDJoueur"))

                ' Find returns -1 for an ID with no player row; such a slot keeps the Index and
                ' Nom it already held.
                If RowIndex >= 0 Then

                    Dim IndexJoueur As String = DtView(RowIndex)("Index").ToString
                    Dim Nom As String = DtView(RowIndex)("Nom").ToString


                    TableFormationTMPImport_OF2.Rows(a)("Index") = IndexJoueur
                    TableFormationTMPImport_OF2.Rows(a)("Nom") = Nom

                End If
            Next

            ' The formation record of the same team index is parsed next, through form10_OF.
            Parametres_2010.form10_OF.formationData = Parametres_2010.formation_OF2010(index)


            ' Coordinates are written for rows 1 to 10 only, so row 0 (the slot filled from
            ' PlayerPositionGK) keeps its existing X and Y.
            TableFormationTMPImport_OF2.Rows(1)("PlayerPositionX") = Parametres_2010.form10_OF.PlayerPosition2X
            TableFormationTMPImport_OF2.Rows(2)("PlayerPositionX") = Parametres_2010.form10_OF.PlayerPosition3X
            TableFormationTMPImport_OF2.Rows(3)("PlayerPositionX") = Parametres_2010.form10_OF.PlayerPosition4X
            TableFormationTMPImport_OF2.Rows(4)("PlayerPositionX") = Parametres_2010.form10_OF.PlayerPosition5X
            TableFormationTMPImport_OF2.Rows(5)("PlayerPositionX") = Parametres_2010.form10_OF.PlayerPosition6X
            TableFormationTMPImport_OF2.Rows(6)("PlayerPositionX") = Parametres_2010.form10_OF.PlayerPosition7X
            TableFormationTMPImport_OF2.Rows(7)("PlayerPositionX") = Parametres_2010.form10_OF.PlayerPosition8X
            TableFormationTMPImport_OF2.Rows(8)("PlayerPositionX") = Parametres_2010.form10_OF.PlayerPosition9X
            TableFormationTMPImport_OF2.Rows(9)("PlayerPositionX") = Parametres_2010.form10_OF.PlayerPosition10X
            TableFormationTMPImport_OF2.Rows(10)("PlayerPositionX") = Parametres_2010.form10_OF.PlayerPosition11X

            TableFormationTMPImport_OF2.Rows(1)("PlayerPositionY") = Parametres_2010.form10_OF.PlayerPosition2Y
            TableFormationTMPImport_OF2.Rows(2)("PlayerPositionY") = Parametres_2010.form10_OF.PlayerPosition3Y
            TableFormationTMPImport_OF2.Rows(3)("PlayerPositionY") = Parametres_2010.form10_OF.PlayerPosition4Y
            TableFormationTMPImport_OF2.Rows(4)("PlayerPositionY") = Parametres_2010.form10_OF.PlayerPosition5Y
            TableFormationTMPImport_OF2.Rows(5)("PlayerPositionY") = Parametres_2010.form10_OF.PlayerPosition6Y
            TableFormationTMPImport_OF2.Rows(6)("PlayerPositionY") = Parametres_2010.form10_OF.PlayerPosition7Y
            TableFormationTMPImport_OF2.Rows(7)("PlayerPositionY") = Parametres_2010.form10_OF.PlayerPosition8Y
            TableFormationTMPImport_OF2.Rows(8)("PlayerPositionY") = Parametres_2010.form10_OF.PlayerPosition9Y
            TableFormationTMPImport_OF2.Rows(9)("PlayerPositionY") = Parametres_2010.form10_OF.PlayerPosition10Y
            TableFormationTMPImport_OF2.Rows(10)("PlayerPositionY") = Parametres_2010.form10_OF.PlayerPosition11Y

            TableFormationTMPImport_OF2.Rows(0)("PlayerPosition") = Parametres_2010.form10_OF.PlayerPositionGK
            TableFormationTMPImport_OF2.Rows(1)("PlayerPosition") = Parametres_2010.form10_OF.PlayerPosition2
            TableFormationTMPImport_OF2.Rows(2)("PlayerPosition") = Parametres_2010.form10_OF.PlayerPosition3
            TableFormationTMPImport_OF2.Rows(3)("PlayerPosition") = Parametres_2010.form10_OF.PlayerPosition4
            TableFormationTMPImport_OF2.Rows(4)("PlayerPosition") = Parametres_2010.form10_OF.PlayerPosition5
            TableFormationTMPImport_OF2.Rows(5)("PlayerPosition") = Parametres_2010.form10_OF.PlayerPosition6
            TableFormationTMPImport_OF2.Rows(6)("PlayerPosition") = Parametres_2010.form10_OF.PlayerPosition7
            TableFormationTMPImport_OF2.Rows(7)("PlayerPosition") = Parametres_2010.form10_OF.PlayerPosition8
            TableFormationTMPImport_OF2.Rows(8)("PlayerPosition") = Parametres_2010.form10_OF.PlayerPosition9
            TableFormationTMPImport_OF2.Rows(9)("PlayerPosition") = Parametres_2010.form10_OF.PlayerPosition10
            TableFormationTMPImport_OF2.Rows(10)("PlayerPosition") = Parametres_2010.form10_OF.PlayerPosition11

            ' Set-piece takers, captain, game-plan modifiers and attacking runners are team-wide
            ' values, all stored on row 0.
            TableFormationTMPImport_OF2.Rows(0)("FKL") = Parametres_2010.form10_OF.FKL
            TableFormationTMPImport_OF2.Rows(0)("FKS") = Parametres_2010.form10_OF.FKS
            TableFormationTMPImport_OF2.Rows(0)("FK2") = Parametres_2010.form10_OF.FK2
            TableFormationTMPImport_OF2.Rows(0)("CKL") = Parametres_2010.form10_OF.CKL
            TableFormationTMPImport_OF2.Rows(0)("CKR") = Parametres_2010.form10_OF.CKR
            TableFormationTMPImport_OF2.Rows(0)("Pen") = Parametres_2010.form10_OF.Penalties
            TableFormationTMPImport_OF2.Rows(0)("Cap") = Parametres_2010.form10_OF.Capitaine
            TableFormationTMPImport_OF2.Rows(0)("GamePlanB") = Parametres_2010.form10_OF.ModifierPlanJeuB
            TableFormationTMPImport_OF2.Rows(0)("GamePlanA") = Parametres_2010.form10_OF.ModifierPlanJeuA
            TableFormationTMPImport_OF2.Rows(0)("GamePlanY") = Parametres_2010.form10_OF.ModifierPlanJeuY
            TableFormationTMPImport_OF2.Rows(0)("GamePlanX") = Parametres_2010.form10_OF.ModifierPlanJeuX
            TableFormationTMPImport_OF2.Rows(0)("OverlapCB") = Parametres_2010.form10_OF.DebordAC
            TableFormationTMPImport_OF2.Rows(0)("JoueurMontantAttaque") = Parametres_2010.form10_OF.JoueurMontantAtt1
            TableFormationTMPImport_OF2.Rows(0)("JoueurMontantAttaque2") = Parametres_2010.form10_OF.JoueurMontantAtt2
            TableFormationTMPImport_OF2.Rows(0)("JoueurMontantAttaque3") = Parametres_2010.form10_OF.JoueurMontantAtt3

        End If

    End Sub

    ''' <summary>
    ''' Choosing an entry in ToolStripComboBox2 imports that OF2 team over the team selected in
    ''' ListTeam. Both temporary tables must be loaded first, because each of their 32 rows gives
    ''' the player index used for the byte copies.
    ''' </summary>
    Private Sub ToolStripComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles ToolStripComboBox2.SelectedIndexChanged

        Dim ViewTeamOF2, ViewTeam1, ViewTeam2 As DataView

        Dim ViewTeam As Integer

        Dim SecondJoueur As Integer

        Dim ReplacePlayer As New ReplacedPlayers

        ' SelectedIndex is -1 when nothing is selected; the loaders below receive that value
        ' unchanged.
        IDTeamOF2 = ToolStripComboBox2.SelectedIndex
        IDTeamOF1 = ListTeam.SelectedIndex

        ChargerTeamdansTableFormationTMPOF1(IDTeamOF1)
        ChargerTeamdansTableFormationTMP_OF2(IDTeamOF2)

        ' Counts the slots of each team holding a player, meaning an IDJoueur above zero.
        ViewTeamOF2 = New DataView(TableFormationTmp_OF2)
        ViewTeamOF2.RowFilter = "IDJoueur > 0"

        ViewTeam = ViewTeamOF2.Count

        ViewTeam1 = New DataView(TableFormationTmpOF1)
        ViewTeam1.RowFilter = "IDJoueur > 0"

        SecondJoueur = ViewTeam1.Count

        ViewTeam2 = New DataView

        ' The same view over table goes to the display step and to the roster update, so both work
        ' on one set of rows.
        Dim ViewItemChanges As New DataView(table)
        Dim ViewTeam3 As New DataView

        ' Shows the players of both teams; the byte copies below run only if Replaced holds "OK"
        ' after this call.
        AfficherJoueurConserverImportTeam_OF2(IDTeamOF2, IDTeamOF1, ViewItemChanges, ViewTeam3)

        If Replaced = "OK" Then
            UpdateRostersImportTeam_OF2(IDTeamOF2, IDTeamOF1, ViewItemChanges)

            ' Slot a of the source team is copied onto slot a of the target team, for all 32
            ' slots. Every row in both temporary tables must hold a numeric Index and the target
            ' rows an IDJoueur, since each is converted to Integer.
            For a = 0 To 31

                Dim IndexOF2 As Integer = TableFormationTmp_OF2.Rows(a)("Index")
                Dim IndexOF1 As Integer = TableFormationTmpOF1.Rows(a)("Index")
                Dim ID As Integer = TableFormationTmpOF1.Rows(a)("IDJoueur")

                ' New Byte(219) gives 220 bytes, one player record.
                players_OF2010(IndexOF2) = New Byte(219) {}

                ' The source record is cached in players_OF2010 before the copy into
                ' Players_Data_2011 reads from that cache, so this line must stay ahead of the
                ' next one.
                Buffer.BlockCopy(Players_Data_OF2010, 220 * IndexOF2, players_OF2010(IndexOF2), 0, 220)

                ' The first 4 bytes of the target record are skipped, so the target keeps them and
                ' only the remaining 216 bytes change. Example: IndexOF2 = 10 reads source bytes
                ' 2200 to 2419, and IndexOF1 = 3 writes bytes 664 to 879 of Players_Data_2011.
                Buffer.BlockCopy(players_OF2010(IndexOF2), 4, Players_Data_2011, 4 + (220 * IndexOF1), 216)

                ' LireDataPlayer is called with the target index after its bytes have changed.
                LireDataPlayer(IndexOF1)

                Dim rosters11(31)() As Byte

                Dim bytes As Byte() = New Byte(4) {}

                rosters11(a) = New Byte(4) {}

                ' GetBytes returns the 4 bytes of the Integer in the platform's byte order,
                ' replacing the array allocated just above.
                bytes = BitConverter.GetBytes(ID)
                ' Each team takes 164 bytes of Rosters_Numbers_Data_2011: player IDs from offset 4
                ' (32 slots of 4 bytes), then 32 shirt numbers from offset 132. The target slot
                ' gets back its own ID, not the source one. Example: team 2, slot 5 writes at 4 +
                ' 328 + 20 = 352.
                Buffer.BlockCopy(bytes, 0, Rosters_Numbers_Data_2011, 4 + (164 * IDTeamOF1) + (4 * a), 4)

            Next

            ' New Byte(1895) gives one 1896-byte formation record.
            formation_OF2010(IDTeamOF2) = New Byte(1895) {}

            Buffer.BlockCopy(Formations_Data_OF2010, 1896 * IDTeamOF2, formation_OF2010(IDTeamOF2), 0, 1896)

            ' The first 2 bytes of the target formation are kept and the other 1894 are
            ' overwritten. Example: IDTeamOF1 = 5 writes bytes 9482 to 11375.
            Buffer.BlockCopy(formation_OF2010(IDTeamOF2), 2, Formations_Data_2011, 2 + (1896 * IDTeamOF1), 1894)

            ' The 32 shirt numbers follow the roster IDs in each 164-byte team block. Example:
            ' source team 2 reads bytes 460 to 491 and writes them to the same offset of the
            ' target team.
            numbers_OF2(IDTeamOF2) = New Byte(31) {}

            Buffer.BlockCopy(Rosters_Numbers_Data_OF2, 132 + (164 * IDTeamOF2), numbers_OF2(IDTeamOF2), 0, 32)
            Buffer.BlockCopy(numbers_OF2(IDTeamOF2), 0, Rosters_Numbers_Data_2011, 132 + (164 * IDTeamOF1), 32)

            ' Team names in every language are copied row to row in the team tables; nothing is
            ' written to a byte buffer here.
            DtTeam.Rows(IDTeamOF1)("TeamName1") = dtTeam_OF2.Rows(IDTeamOF2)("TeamName1")
            DtTeam.Rows(IDTeamOF1)("TeamName_French") = dtTeam_OF2.Rows(IDTeamOF2)("TeamName_French")
            DtTeam.Rows(IDTeamOF1)("TeamName_German") = dtTeam_OF2.Rows(IDTeamOF2)("TeamName_German")
            DtTeam.Rows(IDTeamOF1)("TeamName_Italian") = dtTeam_OF2.Rows(IDTeamOF2)("TeamName_Italian")
            DtTeam.Rows(IDTeamOF1)("TeamName_Spanish") = dtTeam_OF2.Rows(IDTeamOF2)("TeamName_Spanish")
            DtTeam.Rows(IDTeamOF1)("TeamName_Portugues") = dtTeam_OF2.Rows(IDTeamOF2)("TeamName_Portugues")

            ' The name lists use "Teamname1". DataRow lookup by column name ignores case when no
            ' column matches exactly, so this reads the same column as "TeamName1".
            ComboLST1.Items(IDTeamOF1) = dtTeam_OF2.Rows(IDTeamOF2)("Teamname1")
            ComboLST2.Items(IDTeamOF1) = dtTeam_OF2.Rows(IDTeamOF2)("Teamname1")

            ' ComboSelec lists teams only when ComboBox1 is at entry 3, so it is updated only
            ' then.
            If ComboBox1.SelectedIndex = 3 Then
                ComboSelec.Items(IDTeamOF1) = dtTeam_OF2.Rows(IDTeamOF2)("Teamname1")
            End If
            ' Abbreviation, stadium, chants and the three colours follow the same row-to-row copy.
            DtTeam.Rows(IDTeamOF1)("TeamAbrev") = dtTeam_OF2.Rows(IDTeamOF2)("TeamAbrev")
            DtTeam.Rows(IDTeamOF1)("Stadium") = dtTeam_OF2.Rows(IDTeamOF2)("Stadium")
            DtTeam.Rows(IDTeamOF1)("ActivChant") = dtTeam_OF2.Rows(IDTeamOF2)("ActivChant")
            DtTeam.Rows(IDTeamOF1)("Chants") = dtTeam_OF2.Rows(IDTeamOF2)("Chants")
            DtTeam.Rows(IDTeamOF1)("Color1") = dtTeam_OF2.Rows(IDTeamOF2)("Color1")
            DtTeam.Rows(IDTeamOF1)("Color2") = dtTeam_OF2.Rows(IDTeamOF2)("Color2")
            DtTeam.Rows(IDTeamOF1)("Color3") = dtTeam_OF2.Rows(IDTeamOF2)("Color3")


            ' Dragging onto the player list is switched off after an import.
            ListPlayer.AllowDrop = False

            ' The team list is refreshed before players are matched to teams and clubs, and before
            ' the OF1 teams are shown again.
            RefreshListTeam()
            FindPlayerInTeamAndClub()
            AfficherEquipesOF1()

            ContextMenuStripListeam.Close()

            ' The confirmation is shown before the player list is redrawn and the target team is
            ' reselected in ListTeam.
            MsgBox("Import success !")
            AfficherListPlayer()
            ListTeam.SetSelected(IDTeamOF1, True)

        End If

    End Sub

End Class
