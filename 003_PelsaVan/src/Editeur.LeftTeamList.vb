' Loads one team's squad into the 32-row working table TableFormationTmp1 and draws it in
' ListView1 for the team picked in ComboLST1. The selection handler calls AfficherListTeam1, which
' fills the table through ChargerTeamdansTableFormationTMP1 and then builds one list item per
' table row. The table is filled in a set order: formation data first (from the raw formation
' block or from the already loaded array, depending on DB_Load_TMP), then shirt numbers and player
' IDs, then each player's record looked up by ID in table. After drawing, the list counts filled
' slots, binds the table to a grid on Show_Tables and shades repeated shirt numbers.
Imports PES2008Lib
Imports PES2009Lib
Imports PES2010Lib
Imports PES2011Lib
Imports PES2012Lib
Imports PESLib

Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' Working table with one row per squad slot, 0 to 31. Rows 0 to 10 also take formation
    ''' positions, and row 0 alone holds the set-piece takers, captain and game plan values. Rows
    ''' are never added here, so all 32 rows and their columns must already exist before any loader
    ''' runs.
    ''' </summary>
    Friend WithEvents TableFormationTmp1 As System.Data.DataTable

    ' Fonts shared by every list item, so each rebuild reuses them.
    Private ReadOnly PoliceListeGras As New Font("Verdana", 10, FontStyle.Bold)
    Private ReadOnly PoliceListeNormale As New Font("Verdana", 10, FontStyle.Regular)

    ''' <summary>
    ''' Fills TableFormationTmp1 for the team at position index. Formation fields are written first,
    ''' then numbers and IDs for all 32 slots, then each slot's player details are copied from
    ''' table.
    ''' </summary>
    Private Sub ChargerTeamdansTableFormationTMP1(ByVal index As Integer)
        Select index
            ' An index outside 0 to NB_Max_Teams_OF_2011 - 1 matches no case, so the table keeps
            ' the previous team's values and the list redraws those.
            Case 0 To NB_Max_Teams_OF_2011 - 1
                ' DB_Load_TMP picks the formation source: True slices the raw Formations_Data_2011
                ' block, False reads formation_OF2012 as it already stands.
                Select Case DB_Load_TMP
                    Case False
                        Call Lire_Formation1_Data_OF(index)
                    Case True
                        Call Lire_Formation1_Data_DB(index)
                End Select
                ' The team's roster and number arrays are handed to rost11 and numb11, whose
                ' Pl1..Pl32 and NPl1..NPl32 properties are read in slot order below.
                rost11.RosterData = rosters_OF2011(index)
                numb11.NumberData = numbers_OF2012(index)
                ' IDLigne stores the slot number, so a row keeps its slot identity when the grid
                ' on Show_Tables is sorted.
                For R = 0 To 31
                    TableFormationTmp1.Rows(R).Item("IDLigne") = R
                Next
                ' Slot R takes numb11.NPl(R+1). AfficherListTeam1 treats the value 255 as "no
                ' number" when it checks for repeats.
                TableFormationTmp1.Rows(0).Item("N°") = numb11.NPl1
                TableFormationTmp1.Rows(1).Item("N°") = numb11.NPl2
                TableFormationTmp1.Rows(2).Item("N°") = numb11.NPl3
                TableFormationTmp1.Rows(3).Item("N°") = numb11.NPl4
                TableFormationTmp1.Rows(4).Item("N°") = numb11.NPl5
                TableFormationTmp1.Rows(5).Item("N°") = numb11.NPl6
                TableFormationTmp1.Rows(6).Item("N°") = numb11.NPl7
                TableFormationTmp1.Rows(7).Item("N°") = numb11.NPl8
                TableFormationTmp1.Rows(8).Item("N°") = numb11.NPl9
                TableFormationTmp1.Rows(9).Item("N°") = numb11.NPl10
                TableFormationTmp1.Rows(10).Item("N°") = numb11.NPl11
                TableFormationTmp1.Rows(11).Item("N°") = numb11.NPl12
                TableFormationTmp1.Rows(12).Item("N°") = numb11.NPl13
                TableFormationTmp1.Rows(13).Item("N°") = numb11.NPl14
                TableFormationTmp1.Rows(14).Item("N°") = numb11.NPl15
                TableFormationTmp1.Rows(15).Item("N°") = numb11.NPl16
                TableFormationTmp1.Rows(16).Item("N°") = numb11.NPl17
                TableFormationTmp1.Rows(17).Item("N°") = numb11.NPl18
                TableFormationTmp1.Rows(18).Item("N°") = numb11.NPl19
                TableFormationTmp1.Rows(19).Item("N°") = numb11.NPl20
                TableFormationTmp1.Rows(20).Item("N°") = numb11.NPl21
                TableFormationTmp1.Rows(21).Item("N°") = numb11.NPl22
                TableFormationTmp1.Rows(22).Item("N°") = numb11.NPl23
                TableFormationTmp1.Rows(23).Item("N°") = numb11.NPl24
                TableFormationTmp1.Rows(24).Item("N°") = numb11.NPl25
                TableFormationTmp1.Rows(25).Item("N°") = numb11.NPl26
                TableFormationTmp1.Rows(26).Item("N°") = numb11.NPl27
                TableFormationTmp1.Rows(27).Item("N°") = numb11.NPl28
                TableFormationTmp1.Rows(28).Item("N°") = numb11.NPl29
                TableFormationTmp1.Rows(29).Item("N°") = numb11.NPl30
                TableFormationTmp1.Rows(30).Item("N°") = numb11.NPl31
                TableFormationTmp1.Rows(31).Item("N°") = numb11.NPl32
                ' Slot R takes rost11.Pl(R+1). A value of 0 here counts as an empty slot in
                ' AfficherNbJoueurListTeam1, which counts only IDJoueur > 0.
                TableFormationTmp1.Rows(0).Item("IDJoueur") = rost11.Pl1
                TableFormationTmp1.Rows(1).Item("IDJoueur") = rost11.Pl2
                TableFormationTmp1.Rows(2).Item("IDJoueur") = rost11.Pl3
                TableFormationTmp1.Rows(3).Item("IDJoueur") = rost11.Pl4
                TableFormationTmp1.Rows(4).Item("IDJoueur") = rost11.Pl5
                TableFormationTmp1.Rows(5).Item("IDJoueur") = rost11.Pl6
                TableFormationTmp1.Rows(6).Item("IDJoueur") = rost11.Pl7
                TableFormationTmp1.Rows(7).Item("IDJoueur") = rost11.Pl8
                TableFormationTmp1.Rows(8).Item("IDJoueur") = rost11.Pl9
                TableFormationTmp1.Rows(9).Item("IDJoueur") = rost11.Pl10
                TableFormationTmp1.Rows(10).Item("IDJoueur") = rost11.Pl11
                TableFormationTmp1.Rows(11).Item("IDJoueur") = rost11.Pl12
                TableFormationTmp1.Rows(12).Item("IDJoueur") = rost11.Pl13
                TableFormationTmp1.Rows(13).Item("IDJoueur") = rost11.Pl14
                TableFormationTmp1.Rows(14).Item("IDJoueur") = rost11.Pl15
                TableFormationTmp1.Rows(15).Item("IDJoueur") = rost11.Pl16
                TableFormationTmp1.Rows(16).Item("IDJoueur") = rost11.Pl17
                TableFormationTmp1.Rows(17).Item("IDJoueur") = rost11.Pl18
                TableFormationTmp1.Rows(18).Item("IDJoueur") = rost11.Pl19
                TableFormationTmp1.Rows(19).Item("IDJoueur") = rost11.Pl20
                TableFormationTmp1.Rows(20).Item("IDJoueur") = rost11.Pl21
                TableFormationTmp1.Rows(21).Item("IDJoueur") = rost11.Pl22
                TableFormationTmp1.Rows(22).Item("IDJoueur") = rost11.Pl23
                TableFormationTmp1.Rows(23).Item("IDJoueur") = rost11.Pl24
                TableFormationTmp1.Rows(24).Item("IDJoueur") = rost11.Pl25
                TableFormationTmp1.Rows(25).Item("IDJoueur") = rost11.Pl26
                TableFormationTmp1.Rows(26).Item("IDJoueur") = rost11.Pl27
                TableFormationTmp1.Rows(27).Item("IDJoueur") = rost11.Pl28
                TableFormationTmp1.Rows(28).Item("IDJoueur") = rost11.Pl29
                TableFormationTmp1.Rows(29).Item("IDJoueur") = rost11.Pl30
                TableFormationTmp1.Rows(30).Item("IDJoueur") = rost11.Pl31
                TableFormationTmp1.Rows(31).Item("IDJoueur") = rost11.Pl32
                ' A view over the player table, sorted by PlayerID, lets Find locate each slot's
                ' player by ID instead of scanning the rows.
                Dim x = New DataView
                x.Table = table
                Dim ID As Integer
                For R = 0 To 31
                    ' DataView.Find needs a sort key, so the Sort must be set before the first
                    ' Find. The value is the same on every pass.
                    x.Sort = "PlayerID"
                    ID = x.Find(TableFormationTmp1.Rows(R).Item("IDJoueur"))
                    ' Find returns -1 when the ID is not in table. That row's Index is then set
                    ' to 0, so the list shows it as an empty slot.
                    If ID >= 0 Then
                        ' ID is a position in the sorted view, not a row number of table. The
                        ' player's own Index column is what AfficherListTeam1 later uses to
                        ' address table.Rows.
                        TableFormationTmp1.Rows(R).Item("Index") = x(ID).Item("Index").ToString
                        TableFormationTmp1.Rows(R).Item("PositionEnre") = x(ID).Item("Positionenregistree").ToString
                        ' Each English position column takes the matching rating column of the
                        ' player record, so the grid shows all twelve ratings under the position
                        ' headers.
                        TableFormationTmp1.Rows(R).Item("GK") = x(ID).Item("GB").ToString
                        TableFormationTmp1.Rows(R).Item("SWP") = x(ID).Item("LAC").ToString
                        TableFormationTmp1.Rows(R).Item("CB") = x(ID).Item("SAC").ToString
                        TableFormationTmp1.Rows(R).Item("SB") = x(ID).Item("AR").ToString
                        TableFormationTmp1.Rows(R).Item("DMF") = x(ID).Item("MdF").ToString
                        TableFormationTmp1.Rows(R).Item("WB") = x(ID).Item("AL").ToString
                        TableFormationTmp1.Rows(R).Item("CMF") = x(ID).Item("MC").ToString
                        TableFormationTmp1.Rows(R).Item("SMF") = x(ID).Item("ML").ToString
                        TableFormationTmp1.Rows(R).Item("AMF") = x(ID).Item("MO").ToString
                        TableFormationTmp1.Rows(R).Item("WF") = x(ID).Item("AI").ToString
                        TableFormationTmp1.Rows(R).Item("SS") = x(ID).Item("SA").ToString
                        TableFormationTmp1.Rows(R).Item("CF") = x(ID).Item("AV").ToString
                    Else
                        TableFormationTmp1.Rows(R).Item("Index") = "0"
                    End If
                Next
        End Select
    End Sub
    ''' <summary>
    ''' Fills the formation fields from the raw block Formations_Data_2011. Each team owns a fixed
    ''' 132-byte record there.
    ''' </summary>
    Private Sub Lire_Formation1_Data_DB(ByVal index As Integer)
        ' Gives the team a fresh 132-byte buffer (bounds 0 to 131), so the copy below cannot run
        ' past its end.
        ReDim formation_OF2012(index)(131)
        ' The record for team index starts at 132 * index. For example, index 2 copies bytes 264
        ' to 395 into formation_OF2012(2).
        System.Buffer.BlockCopy(Formations_Data_2011, 132 * index, formation_OF2012(index), 0, 132)
        form10DB.formationData = formation_OF2012(index)
        ' Only rows 1 to 10 get X and Y coordinates. Row 0 is the goalkeeper, whose place is not
        ' read from the formation data.
        TableFormationTmp1.Rows(1).Item("PlayerPositionX") = form10DB.PlayerPosition2X
        TableFormationTmp1.Rows(2).Item("PlayerPositionX") = form10DB.PlayerPosition3X
        TableFormationTmp1.Rows(3).Item("PlayerPositionX") = form10DB.PlayerPosition4X
        TableFormationTmp1.Rows(4).Item("PlayerPositionX") = form10DB.PlayerPosition5X
        TableFormationTmp1.Rows(5).Item("PlayerPositionX") = form10DB.PlayerPosition6X
        TableFormationTmp1.Rows(6).Item("PlayerPositionX") = form10DB.PlayerPosition7X
        TableFormationTmp1.Rows(7).Item("PlayerPositionX") = form10DB.PlayerPosition8X
        TableFormationTmp1.Rows(8).Item("PlayerPositionX") = form10DB.PlayerPosition9X
        TableFormationTmp1.Rows(9).Item("PlayerPositionX") = form10DB.PlayerPosition10X
        TableFormationTmp1.Rows(10).Item("PlayerPositionX") = form10DB.PlayerPosition11X
        TableFormationTmp1.Rows(1).Item("PlayerPositionY") = form10DB.PlayerPosition2Y
        TableFormationTmp1.Rows(2).Item("PlayerPositionY") = form10DB.PlayerPosition3Y
        TableFormationTmp1.Rows(3).Item("PlayerPositionY") = form10DB.PlayerPosition4Y
        TableFormationTmp1.Rows(4).Item("PlayerPositionY") = form10DB.PlayerPosition5Y
        TableFormationTmp1.Rows(5).Item("PlayerPositionY") = form10DB.PlayerPosition6Y
        TableFormationTmp1.Rows(6).Item("PlayerPositionY") = form10DB.PlayerPosition7Y
        TableFormationTmp1.Rows(7).Item("PlayerPositionY") = form10DB.PlayerPosition8Y
        TableFormationTmp1.Rows(8).Item("PlayerPositionY") = form10DB.PlayerPosition9Y
        TableFormationTmp1.Rows(9).Item("PlayerPositionY") = form10DB.PlayerPosition10Y
        TableFormationTmp1.Rows(10).Item("PlayerPositionY") = form10DB.PlayerPosition11Y
        ' Every starter, goalkeeper included, gets a position code, so rows 0 to 10 all have
        ' PlayerPosition set.
        TableFormationTmp1.Rows(0).Item("PlayerPosition") = form10DB.PlayerPositionGK
        TableFormationTmp1.Rows(1).Item("PlayerPosition") = form10DB.PlayerPosition2
        TableFormationTmp1.Rows(2).Item("PlayerPosition") = form10DB.PlayerPosition3
        TableFormationTmp1.Rows(3).Item("PlayerPosition") = form10DB.PlayerPosition4
        TableFormationTmp1.Rows(4).Item("PlayerPosition") = form10DB.PlayerPosition5
        TableFormationTmp1.Rows(5).Item("PlayerPosition") = form10DB.PlayerPosition6
        TableFormationTmp1.Rows(6).Item("PlayerPosition") = form10DB.PlayerPosition7
        TableFormationTmp1.Rows(7).Item("PlayerPosition") = form10DB.PlayerPosition8
        TableFormationTmp1.Rows(8).Item("PlayerPosition") = form10DB.PlayerPosition9
        TableFormationTmp1.Rows(9).Item("PlayerPosition") = form10DB.PlayerPosition10
        TableFormationTmp1.Rows(10).Item("PlayerPosition") = form10DB.PlayerPosition11
        ' Team-wide values such as free kick, corner and penalty takers, captain and the four game
        ' plan modifiers are stored on row 0 only, and no other row receives them.
        TableFormationTmp1.Rows(0).Item("FKL") = form10DB.FKL
        TableFormationTmp1.Rows(0).Item("FKS") = form10DB.FKS
        TableFormationTmp1.Rows(0).Item("FK2") = form10DB.FK2
        TableFormationTmp1.Rows(0).Item("CKL") = form10DB.CKL
        TableFormationTmp1.Rows(0).Item("CKR") = form10DB.CKR
        TableFormationTmp1.Rows(0).Item("Pen") = form10DB.Penalties
        TableFormationTmp1.Rows(0).Item("Cap") = form10DB.Capitaine
        TableFormationTmp1.Rows(0).Item("GamePlanB") = form10DB.ModifierPlanJeuB
        TableFormationTmp1.Rows(0).Item("GamePlanA") = form10DB.ModifierPlanJeuA
        TableFormationTmp1.Rows(0).Item("GamePlanY") = form10DB.ModifierPlanJeuY
        TableFormationTmp1.Rows(0).Item("GamePlanX") = form10DB.ModifierPlanJeuX
    End Sub
    ''' <summary>
    ''' Mirrors Lire_Formation1_Data_DB field for field, but reads formation_OF2012(index) as it is,
    ''' with no copy from Formations_Data_2011. That array entry must already hold the team's
    ''' formation bytes.
    ''' </summary>
    Private Sub Lire_Formation1_Data_OF(ByVal index As Integer)
        ' form11_OF decodes the bytes. The property reads below come from whatever buffer was
        ' assigned on this line.
        form11_OF.formationData = formation_OF2012(index)
        TableFormationTmp1.Rows(1).Item("PlayerPositionX") = form11_OF.PlayerPosition2X
        TableFormationTmp1.Rows(2).Item("PlayerPositionX") = form11_OF.PlayerPosition3X
        TableFormationTmp1.Rows(3).Item("PlayerPositionX") = form11_OF.PlayerPosition4X
        TableFormationTmp1.Rows(4).Item("PlayerPositionX") = form11_OF.PlayerPosition5X
        TableFormationTmp1.Rows(5).Item("PlayerPositionX") = form11_OF.PlayerPosition6X
        TableFormationTmp1.Rows(6).Item("PlayerPositionX") = form11_OF.PlayerPosition7X
        TableFormationTmp1.Rows(7).Item("PlayerPositionX") = form11_OF.PlayerPosition8X
        TableFormationTmp1.Rows(8).Item("PlayerPositionX") = form11_OF.PlayerPosition9X
        TableFormationTmp1.Rows(9).Item("PlayerPositionX") = form11_OF.PlayerPosition10X
        TableFormationTmp1.Rows(10).Item("PlayerPositionX") = form11_OF.PlayerPosition11X
        TableFormationTmp1.Rows(1).Item("PlayerPositionY") = form11_OF.PlayerPosition2Y
        TableFormationTmp1.Rows(2).Item("PlayerPositionY") = form11_OF.PlayerPosition3Y
        TableFormationTmp1.Rows(3).Item("PlayerPositionY") = form11_OF.PlayerPosition4Y
        TableFormationTmp1.Rows(4).Item("PlayerPositionY") = form11_OF.PlayerPosition5Y
        TableFormationTmp1.Rows(5).Item("PlayerPositionY") = form11_OF.PlayerPosition6Y
        TableFormationTmp1.Rows(6).Item("PlayerPositionY") = form11_OF.PlayerPosition7Y
        TableFormationTmp1.Rows(7).Item("PlayerPositionY") = form11_OF.PlayerPosition8Y
        TableFormationTmp1.Rows(8).Item("PlayerPositionY") = form11_OF.PlayerPosition9Y
        TableFormationTmp1.Rows(9).Item("PlayerPositionY") = form11_OF.PlayerPosition10Y
        TableFormationTmp1.Rows(10).Item("PlayerPositionY") = form11_OF.PlayerPosition11Y
        TableFormationTmp1.Rows(0).Item("PlayerPosition") = form11_OF.PlayerPositionGK
        TableFormationTmp1.Rows(1).Item("PlayerPosition") = form11_OF.PlayerPosition2
        TableFormationTmp1.Rows(2).Item("PlayerPosition") = form11_OF.PlayerPosition3
        TableFormationTmp1.Rows(3).Item("PlayerPosition") = form11_OF.PlayerPosition4
        TableFormationTmp1.Rows(4).Item("PlayerPosition") = form11_OF.PlayerPosition5
        TableFormationTmp1.Rows(5).Item("PlayerPosition") = form11_OF.PlayerPosition6
        TableFormationTmp1.Rows(6).Item("PlayerPosition") = form11_OF.PlayerPosition7
        TableFormationTmp1.Rows(7).Item("PlayerPosition") = form11_OF.PlayerPosition8
        TableFormationTmp1.Rows(8).Item("PlayerPosition") = form11_OF.PlayerPosition9
        TableFormationTmp1.Rows(9).Item("PlayerPosition") = form11_OF.PlayerPosition10
        TableFormationTmp1.Rows(10).Item("PlayerPosition") = form11_OF.PlayerPosition11
        TableFormationTmp1.Rows(0).Item("FKL") = form11_OF.FKL
        TableFormationTmp1.Rows(0).Item("FKS") = form11_OF.FKS
        TableFormationTmp1.Rows(0).Item("FK2") = form11_OF.FK2
        TableFormationTmp1.Rows(0).Item("CKL") = form11_OF.CKL
        TableFormationTmp1.Rows(0).Item("CKR") = form11_OF.CKR
        TableFormationTmp1.Rows(0).Item("Pen") = form11_OF.Penalties
        TableFormationTmp1.Rows(0).Item("Cap") = form11_OF.Capitaine
        TableFormationTmp1.Rows(0).Item("GamePlanB") = form11_OF.ModifierPlanJeuB
        TableFormationTmp1.Rows(0).Item("GamePlanA") = form11_OF.ModifierPlanJeuA
        TableFormationTmp1.Rows(0).Item("GamePlanY") = form11_OF.ModifierPlanJeuY
        TableFormationTmp1.Rows(0).Item("GamePlanX") = form11_OF.ModifierPlanJeuX
    End Sub
    ''' <summary>
    ''' Reloads the team chosen in ComboLST1 and rebuilds ListView1 with exactly one item per slot.
    ''' Item R therefore lines up with table row R, which the duplicate-number pass relies on.
    ''' </summary>
    Private Sub AfficherListTeam1()
            Dim indexofplayer As Integer
            Dim indexP As Integer = ComboLST1.SelectedIndex
            ' The table must be filled before the loop below, because every item reads its Index
            ' and N° from it.
            Call ChargerTeamdansTableFormationTMP1(indexP)
            ListView1.Items.Clear()
            ' Both branches below add an item, so the list always ends with 32 items and each has
            ' a text plus two subitems. The name is subitem 1 and the number is subitem 2.
            For R = 0 To 31
                ' Index is 0 for a slot whose player was not found, and the branch below then
                ' draws that slot blank.
                indexofplayer = TableFormationTmp1.Rows(R).Item("Index")
                Dim lvi As New ListViewItem
                ' Without this, the item's own style would override the per-subitem colors and
                ' fonts passed to SubItems.Add.
                lvi.UseItemStyleForSubItems = False
                ' This lookup also runs for empty slots with indexofplayer 0, so table must have
                ' at least one row even when a slot is blank.
                Dim x As String = table.Rows(indexofplayer)("PositionEnregistree")
                Dim y As Integer
                ' Maps the stored position text to an ImageList icon index. For example, "CMF"
                ' gives icon 8 and "SB" gives icon 16.
                Select Case x
                    Case "GK"
                        y = 0
                    Case "SWP"
                        y = 2
                    Case "CB"
                        y = 1
                    Case "SB"
                        y = 16
                    Case "DMF"
                        y = 5
                    Case "WB"
                        y = 17
                    Case "CMF"
                        y = 8
                    Case "SMF"
                        y = 18
                    Case "AMF"
                        y = 11
                    Case "WF"
                        y = 19
                    Case "SS"
                        y = 14
                    Case "CF"
                        y = 15
                End Select
                ' Only slots with a player index above 0 get an icon and colored text. The others
                ' get blank text so the row stays in place.
                If indexofplayer > 0 Then
                    lvi.ImageIndex = y
                    ' The slot number sets the style. Slots 0 to 10 (the eleven starters) are blue
                    ' bold on light yellow, slots 11 to 23 are green, and slots 24 to 31 are red.
                    Select Case R
                        Case 0 To 10
                            lvi.SubItems.Add(table.Rows(indexofplayer)("Nom"), Color.Blue, Color.LightYellow, PoliceListeGras)
                            lvi.SubItems.Add(TableFormationTmp1.Rows(R)("N°"), Color.Blue, Color.LightYellow, PoliceListeGras)
                        Case 11 To 23
                            lvi.SubItems.Add(table.Rows(indexofplayer)("Nom"), Color.Green, Nothing, PoliceListeNormale)
                            lvi.SubItems.Add(TableFormationTmp1.Rows(R)("N°"), Color.Green, Nothing, PoliceListeNormale)
                        ' Passing Nothing as a Color gives Color.Empty, so these subitems keep the
                        ' list's default background.
                        Case Else
                            lvi.SubItems.Add(table.Rows(indexofplayer)("Nom"), Color.Red, Nothing, PoliceListeNormale)
                            lvi.SubItems.Add(TableFormationTmp1.Rows(R)("N°"), Color.Red, Nothing, PoliceListeNormale)
                    End Select
                    ListView1.Items.Add(lvi)
                Else
                    ' Two empty subitems keep the column layout the same as filled rows, so
                    ' SubItems(2) exists for every item.
                    lvi.Text = "" : lvi.SubItems.Add("") : lvi.SubItems.Add("")
                    ListView1.Items.Add(lvi)
                End If
            Next

        ' Runs after the table is filled, so the count reflects the team just loaded.
        Call AfficherNbJoueurListTeam1()
        ' Binds the same table object the list was built from, so the grid shows the slot data,
        ' player lookups and formation fields together.
        Show_Tables.DataGridView1.DataSource = TableFormationTmp1

            ' Compares each pair of slots once (k > R), 496 pairs for 32 slots. If slots 3 and 15
            ' both carry number 7, both number cells turn salmon.
            For R = 0 To 31
                For k = R + 1 To 31
                    ' The value 255 is left out, so several slots set to 255 are not shaded as
                    ' duplicates.
                    If TableFormationTmp1.Rows(R)("N°") = TableFormationTmp1.Rows(k)("N°") AndAlso TableFormationTmp1.Rows(R)("N°") <> 255 Then
                        ListView1.Items(R).SubItems(2).BackColor = Color.Salmon
                        ListView1.Items(k).SubItems(2).BackColor = Color.Salmon
                    End If
                Next
            Next
        End Sub
        ''' <summary>
        ''' Counts the slots whose IDJoueur is above 0 and shows the count in Label190. Slots whose
        ''' ID is 0 are not counted.
        ''' </summary>
        Private Sub AfficherNbJoueurListTeam1()
            Dim indexP As Integer = ComboLST1.SelectedIndex
            Dim ST = New DataView(TableFormationTmp1)
            ' The filter runs on a separate view, so the table's own rows and order stay
            ' unchanged.
            ST.RowFilter = "IDJoueur > 0"
            Dim x = ST.Count
            ' With 23 filled slots, the label reads "23 players_OF2011".
            Label190.Text = x & " players_OF2011"
        End Sub

    ''' <summary>
    ''' Runs on each team change in ComboLST1. It sets list access and the two label icons, then
    ''' redraws the list and calls Afficher_Radar_Team1.
    ''' </summary>
    Private Sub ComboLST1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboLST1.SelectedIndexChanged

            Dim ind As Integer = ComboLST1.SelectedIndex
            ' For teams 298 to 309, ListView1 is disabled, so those squads are shown but their
            ' list cannot be used.
            Select Case ind
                Case 298 To 309
                    ListView1.Enabled = False
                Case Else
                    ListView1.Enabled = True
            End Select


            ' Drop is enabled on both lists every time, so drag and drop between ListView1 and
            ' ListView2 works whichever team is loaded.
            ListView1.AllowDrop = True
            ListView2.AllowDrop = True

            ' Both labels start at icon 9. Only the CheckBoxSM branch below can switch Label177 to
            ' icon 10, and Label178 ends at 9 in every case.
            Label177.ImageIndex = 9
            Label178.ImageIndex = 9
            ' With CheckBoxSM checked, the first matching branch wins. For example, ComboLST2 = 10
            ' and ComboLST1 = 100 fail the < 63 test but pass the < 212 test, giving icon 10.
            If CheckBoxSM.Checked = True Then
                If ComboLST1.SelectedIndex = ComboLST2.SelectedIndex Then
                    Label177.ImageIndex = 10
                    Label178.ImageIndex = 9
                ElseIf ComboLST2.SelectedIndex < 57 And ComboLST1.SelectedIndex < 63 Then
                    Label177.ImageIndex = 10
                    Label178.ImageIndex = 9
                ElseIf ComboLST2.SelectedIndex < 57 And ComboLST1.SelectedIndex < 212 Then
                    Label177.ImageIndex = 10
                    Label178.ImageIndex = 9
                ElseIf ComboLST2.SelectedIndex < 57 And ComboLST1.SelectedIndex > 212 Then
                    Label177.ImageIndex = 10
                    Label178.ImageIndex = 9
                ElseIf ComboLST2.SelectedIndex > 57 And ComboLST1.SelectedIndex < 57 Then
                    Label177.ImageIndex = 10
                    Label178.ImageIndex = 9
                ElseIf ComboLST2.SelectedIndex > 57 And ComboLST1.SelectedIndex < 212 Then
                    Label177.ImageIndex = 9
                    Label178.ImageIndex = 9
                ElseIf ComboLST2.SelectedIndex > 57 And ComboLST1.SelectedIndex > 212 Then
                    Label177.ImageIndex = 10
                    Label178.ImageIndex = 9
                End If
            End If
            ' The list is rebuilt only after the enable state and icons are set.
            ' TableFormationTmp1 is refilled inside this call before Afficher_Radar_Team1 runs.
            Call AfficherListTeam1()
            Call Afficher_Radar_Team1()
        End Sub

End Class
