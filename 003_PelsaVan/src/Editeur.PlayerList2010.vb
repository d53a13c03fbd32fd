' Fills the editor's player list box from the in-memory player table, using the sort mode picked
' in ComboBox1_OF2010 and the secondary choice in ComboSelec_OF2010. AfficherListPlayer_OF2010 is
' the dispatcher: a first pass enables or disables the secondary combo, refills it where needed
' and runs a listing, then a second pass rebuilds the list for the modes that depend on the
' secondary selection. Each listing method shown builds a fresh DataView over TableJoueurs_OF2,
' sets its sort and row filter, stores it in vuetriee_OF2 and adds the Nom of each visible row to
' ListPlayer_OF2010 in view order. Because of that order, list item i and row i of vuetriee_OF2
' refer to the same player until the next listing replaces the view.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports PESInfo.FileManagement
Imports System.Security.Cryptography
Imports PES2013Lib
Imports PESDB
Imports PES2014Lib.PESLibrary
Imports PES2014Lib

Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' Shows the item count of ListPlayer_OF2010 after every refresh, for example "0 players_OF2011
    ''' found " when the filter matches nothing.
    ''' </summary>
    Friend WithEvents LabelNumberPlayers_OF2010 As System.Windows.Forms.Label

#Region "Database - Main database form, queries & subs"
    ''' <summary>
    ''' Holds the view behind the list currently shown. Each listing method replaces it, so row j
    ''' here matches item j of ListPlayer_OF2010. It is Public, so it can also be read from outside
    ''' the class.
    ''' </summary>
    Public vuetriee_OF2 As DataView
#End Region

    Public Sub AfficherListPlayer_OF2010()
        ' SelectedIndex is -1 when nothing is chosen. That value, and any index with no Case
        ' below, changes nothing in the list, the label or the secondary combo.
        Dim Index_Tri = ComboBox1_OF2010.SelectedIndex 'determine le mode de tri à effectuer par rapport à la selection de la commbo 1
        ' Read once before the first pass. Modes whose combo content matters read it again in the
        ' second pass, so later code sees the current selection.
        Dim Index_NationalityChoice = ComboSelec_OF2010.SelectedIndex 'Renvoi l'index de la commbo 2 , si celle ci est la commbo nationalitée / position
        ' The first pass sets whether ComboSelec_OF2010 is usable and, for modes 7 and 8, refills
        ' it. Index 3 has no case here, so team mode leaves the combo's Enabled state unchanged.
        Select Case Index_Tri
            Case 0 '*Player by index 
                ComboSelec_OF2010.Enabled = False
                Call TriJoueursParIndex_OF2010()
                LabelNumberPlayers_OF2010.Text = ListPlayer_OF2010.Items.Count & " players_OF2011 found "
            Case 1 '*Player by ABC
                ComboSelec_OF2010.Enabled = False
                Call TriJoueursParOrdreAlpha_OF2010()
                LabelNumberPlayers_OF2010.Text = ListPlayer_OF2010.Items.Count & " players_OF2011 found "
            Case 2 '*Player by Nationality
                ComboSelec_OF2010.Enabled = True
                ' Uses the index read before this pass. An index of -1 or one past the last row of
                ' TableNationalite makes the Rows lookup in the called method throw
                ' IndexOutOfRangeException.
                Call TriJoueursParNationalite_OF2010(Index_NationalityChoice)
                LabelNumberPlayers_OF2010.Text = ListPlayer_OF2010.Items.Count & " players_OF2011 found "
            Case 4 '*Player by position
                ComboSelec_OF2010.Enabled = True
                ' SelectedItem is an Object converted to String. With nothing selected it is
                ' Nothing, which the filter concatenation later treats as an empty string.
                Dim Position As String = ComboSelec_OF2010.SelectedItem
                Call TriJoueursParPosition_OF2010(Position)
                LabelNumberPlayers_OF2010.Text = ListPlayer_OF2010.Items.Count & " players_OF2011 found "
            ' Mode 5 lists players whose Team value is negative; the secondary combo plays no
            ' part.
            Case 5
                ComboSelec_OF2010.Enabled = False
                Call TriJoueursSansClub_OF2010()
                LabelNumberPlayers_OF2010.Text = ListPlayer_OF2010.Items.Count & " players_OF2011 found "
            Case 6 '*Players list without a team , and not PJS or Scout selection
                ComboSelec_OF2010.Enabled = False
                Call TriJoueursSansClubETselection_OF2010()
                LabelNumberPlayers_OF2010.Text = ListPlayer_OF2010.Items.Count & " players_OF2011 found "
            ' Capacity mode refills the secondary combo with capacity names instead of listing
            ' players here. The list itself is built in the second pass.
            Case 7 '* Affichage par ordre décroissant des Capacités
                ComboSelec_OF2010.Enabled = True
                ComboSelec_OF2010.Items.Clear()
                Call AfficherCapacitesComboSelec_OF2010()
                ' Selecting index 0 makes the second pass list by the first capacity, which in
                ' TriJoueursParCapacite_OF2010 is Attaque. The combo needs at least one item after
                ' filling, otherwise this assignment throws ArgumentOutOfRangeException.
                ComboSelec_OF2010.SelectedIndex = 0
                LabelNumberPlayers_OF2010.Text = ListPlayer_OF2010.Items.Count & " players_OF2011 found "
            ' Same pattern as mode 7, but with the special-capacity names. The second pass then
            ' calls TriJoueursParCapaciteSpec_OF2010 starting from index 0.
            Case 8 '* Affichage par ordre décroissant des Capacités Speciales
                ComboSelec_OF2010.Enabled = True
                ComboSelec_OF2010.Items.Clear()
                Call AfficherCapacitesSpecialesComboSelec_OF2010()
                ComboSelec_OF2010.SelectedIndex = 0
                LabelNumberPlayers_OF2010.Text = ListPlayer_OF2010.Items.Count & " players_OF2011 found "
            ' Modes 9 to 11 call listing methods that take no argument, so the secondary combo is
            ' disabled.
            Case 9
                ComboSelec_OF2010.Enabled = False
                Call TriJoueursParSpecialFaces_Index_OF2010()
                LabelNumberPlayers_OF2010.Text = ListPlayer_OF2010.Items.Count & " players_OF2011 found "
            Case 10
                ComboSelec_OF2010.Enabled = False
                Call TriJoueursParSpecialFaces_Slots_OF2010()
                LabelNumberPlayers_OF2010.Text = ListPlayer_OF2010.Items.Count & " players_OF2011 found "
            Case 11
                ComboSelec_OF2010.Enabled = False
                Call TriJoueursParScanFaces_Slots_OF2010()
                LabelNumberPlayers_OF2010.Text = ListPlayer_OF2010.Items.Count & " players_OF2011 found "
        End Select

        ' The second pass clears and rebuilds the list from the current ComboSelec_OF2010 state
        ' for modes 2, 3, 4, 7 and 8. Modes 2 and 4 are therefore listed twice per call, and this
        ' result is the one left on screen.
        Select Case Index_Tri
            Case 2 '*Player by Nationality et
                Index_NationalityChoice = ComboSelec_OF2010.SelectedIndex
                ListPlayer_OF2010.Items.Clear()
                Call TriJoueursParNationalite_OF2010(Index_NationalityChoice)
                LabelNumberPlayers_OF2010.Text = ListPlayer_OF2010.Items.Count & " players_OF2011 found "
            ' Team mode passes the combo's SelectedIndex as it is, including -1 when nothing is
            ' selected.
            Case 3 '*Player by Team
                Index_NationalityChoice = ComboSelec_OF2010.SelectedIndex
                ListPlayer_OF2010.Items.Clear()
                Call TriJoueursParEquipe_OF2010(Index_NationalityChoice)
                LabelNumberPlayers_OF2010.Text = ListPlayer_OF2010.Items.Count & " players_OF2011 found "
            Case 4 '*Player by position
                ListPlayer_OF2010.Items.Clear()
                Dim Position As String = ComboSelec_OF2010.SelectedItem
                Call TriJoueursParPosition_OF2010(Position)
                LabelNumberPlayers_OF2010.Text = ListPlayer_OF2010.Items.Count & " players_OF2011 found "
            ' The combo index picks the sort column. For example, index 4 sorts by Vitessemaximum
            ' descending, so a player with 95 is listed above one with 80.
            Case 7
                ListPlayer_OF2010.Items.Clear()
                Dim IndexCap As Integer = ComboSelec_OF2010.SelectedIndex
                Call TriJoueursParCapacite_OF2010(IndexCap)
                LabelNumberPlayers_OF2010.Text = ListPlayer_OF2010.Items.Count & " players_OF2011 found "
            Case 8
                ListPlayer_OF2010.Items.Clear()
                Dim IndexCapSpec As Integer = ComboSelec_OF2010.SelectedIndex
                Call TriJoueursParCapaciteSpec_OF2010(IndexCapSpec)
                LabelNumberPlayers_OF2010.Text = ListPlayer_OF2010.Items.Count & " players_OF2011 found "
        End Select
    End Sub

    ''' <summary>
    ''' Lists every row with a positive PlayerID, ordered by the Index column ascending.
    ''' </summary>
    Public Sub TriJoueursParIndex_OF2010()
        ListPlayer_OF2010.Items.Clear()
        ' A new view is built on each call, so the sort and filter of the previous listing never
        ' carry over. The view stays linked to TableJoueurs_OF2 rather than holding a snapshot.
        vuetriee_OF2 = New DataView(TableJoueurs_OF2) 'Creer la vue a partir de la table
        vuetriee_OF2.Sort = "Index ASC" 'tri la vue
        ' Rows whose PlayerID is 0 or negative are excluded. For example, a row with PlayerID 0
        ' never shows up in this listing.
        vuetriee_OF2.RowFilter = "PlayerID >0" 'Applique un filtre
        Dim NbrJoueursEquipeNat As Integer = vuetriee_OF2.Count
        ' With a count of 0 the loop runs from 0 to -1, so it never executes and the list stays
        ' empty.
        For j = 0 To NbrJoueursEquipeNat - 1
            ListPlayer_OF2010.Items.Add(vuetriee_OF2.Item(j).Item("Nom")) 'ajoute joueurs
        Next
    End Sub

    ''' <summary>
    ''' Same filter as the index listing, but ordered by the Nom column, so the list is alphabetical
    ''' by name.
    ''' </summary>
    Private Sub TriJoueursParOrdreAlpha_OF2010()
        ListPlayer_OF2010.Items.Clear()
        vuetriee_OF2 = New DataView(TableJoueurs_OF2) 'Creer la vue a partir de la table
        vuetriee_OF2.Sort = "Nom ASC" 'tri la vue
        vuetriee_OF2.RowFilter = "PlayerID >0" 'Applique un filtre
        Dim NbrJoueursEquipeNat As Integer = vuetriee_OF2.Count
        For j = 0 To NbrJoueursEquipeNat - 1
            ListPlayer_OF2010.Items.Add(vuetriee_OF2.Item(j).Item("Nom")) 'ajoute joueurs
        Next
    End Sub

    ''' <summary>
    ''' Lists the players whose Nationalite equals the ID found at the given row of
    ''' TableNationalite.
    ''' </summary>
    Private Sub TriJoueursParNationalite_OF2010(ByVal Index As Integer)
        Dim j As Integer
        Dim NationalitySelected As String
        Dim Nat As String = Index.ToString
        ' Index is used as a row number into TableNationalite, and the ID in that row is the value
        ' matched below. The round trip through a string keeps the number: 3 becomes "3" and then
        ' 3 again.
        NationalitySelected = TableNationalite.Rows(CInt(Nat)).Item("ID")

        ListPlayer_OF2010.Items.Clear()
        vuetriee_OF2 = New DataView(TableJoueurs_OF2) 'Creer la vue a partir de la table
        ' Every row left by the filter has the same Nationalite, so this sort key does not
        ' separate them.
        vuetriee_OF2.Sort = "Nationalite ASC" 'tri la vue
        ' The ID is compared as a quoted string literal. Unlike the other listings there is no
        ' PlayerID >0 condition, so rows with PlayerID 0 or below that share the nationality are
        ' listed too.
        vuetriee_OF2.RowFilter = "Nationalite =  '" & NationalitySelected & "' " 'on filtre l'index de la nationalite
        Dim NbrJoueursEquipeNat As Integer = vuetriee_OF2.Count
        For j = 0 To NbrJoueursEquipeNat - 1
            ListPlayer_OF2010.Items.Add(vuetriee_OF2.Item(j).Item("Nom")) 'ajoute joueurs
        Next
    End Sub

    ''' <summary>
    ''' Lists players with a positive PlayerID whose PositionEnregistree equals the given text,
    ''' ordered by Index.
    ''' </summary>
    Private Sub TriJoueursParPosition_OF2010(ByVal Position As String)
        Dim Var As String = Position
        Dim j As Integer
        ListPlayer_OF2010.Items.Clear()
        vuetriee_OF2 = New DataView(TableJoueurs_OF2) 'Creer la vue a partir de la table
        vuetriee_OF2.Sort = "Index ASC" 'tri la vue
        ' Both conditions must hold. If Position is Nothing, the literal becomes '' and only rows
        ' with an empty PositionEnregistree match.
        vuetriee_OF2.RowFilter = "PlayerID >0 and PositionEnregistree =  '" & Var & "' "
        Dim NbrJoueursEquipeNat As Integer = vuetriee_OF2.Count
        For j = 0 To NbrJoueursEquipeNat - 1
            ListPlayer_OF2010.Items.Add(vuetriee_OF2.Item(j).Item("Nom")) 'ajoute joueurs
        Next
    End Sub

    ''' <summary>
    ''' Lists players with a positive PlayerID and a negative Team value, ordered by Index.
    ''' </summary>
    Private Sub TriJoueursSansClub_OF2010()
        ListPlayer_OF2010.Items.Clear()
        vuetriee_OF2 = New DataView(TableJoueurs_OF2) 'Creer la vue a partir de la table
        vuetriee_OF2.Sort = "Index ASC" 'tri la vue
        vuetriee_OF2.RowFilter = "PlayerID >0 and Team <0"
        Dim JoueurName As String
        Dim j As Integer
        Dim NbrJoueursEquipeNat As Integer = vuetriee_OF2.Count
        For j = 0 To (NbrJoueursEquipeNat - 1)
            ' Reading through a DataRowView gives the same value as vuetriee_OF2.Item(j) in the
            ' other listings.
            Dim theview As DataRowView = vuetriee_OF2(j)
            JoueurName = theview.Item("Nom")
            ListPlayer_OF2010.Items.Add(JoueurName)
        Next j
    End Sub

    ''' <summary>
    ''' Narrower than TriJoueursSansClub_OF2010: SelNat, Team and Other must all be negative, on top
    ''' of a positive PlayerID.
    ''' </summary>
    Private Sub TriJoueursSansClubETselection_OF2010()
        ListPlayer_OF2010.Items.Clear()
        vuetriee_OF2 = New DataView(TableJoueurs_OF2) 'Creer la vue a partir de la table
        vuetriee_OF2.Sort = "Index ASC" 'tri la vue
        ' All four comparisons are joined with and, so a single non-negative SelNat, Team or Other
        ' value removes the row.
        vuetriee_OF2.RowFilter = "PlayerID >0 and SelNat <0 and Team <0 and Other < 0"
        Dim JoueurName As String
        Dim j As Integer
        Dim NbrJoueursEquipeNat As Integer = vuetriee_OF2.Count
        For j = 0 To (NbrJoueursEquipeNat - 1)
            Dim theview As DataRowView = vuetriee_OF2(j)
            JoueurName = theview.Item("Nom")
            ListPlayer_OF2010.Items.Add(JoueurName)
        Next j
    End Sub

    ''' <summary>
    ''' Lists players with a positive PlayerID ordered by one capacity column, highest first. The
    ''' column is chosen by IndexCap from 0 to 28.
    ''' </summary>
    Private Sub TriJoueursParCapacite_OF2010(ByVal IndexCap As Integer)
        ListPlayer_OF2010.Items.Clear()
        vuetriee_OF2 = New DataView(TableJoueurs_OF2) 'Creer la vue a partir de la table
        ' The cases differ only in the sort column. For an IndexCap outside 0 to 28 no case runs,
        ' so the list stays empty while vuetriee_OF2 is a view with no sort or filter.
        Select Case IndexCap
            Case 0
                ' DESC puts the highest value first. For example, a player with Attaque 90 comes
                ' before one with 75.
                vuetriee_OF2.Sort = "Attaque DESC" 'tri la vue
                vuetriee_OF2.RowFilter = "PlayerID >0"
                Dim NbrJoueursEquipeNat As Integer = vuetriee_OF2.Count
                For j = 0 To NbrJoueursEquipeNat - 1
                    ListPlayer_OF2010.Items.Add(vuetriee_OF2.Item(j).Item("Nom")) 'ajoute joueurs
                Next
            Case 1
                vuetriee_OF2.Sort = "Defense DESC" 'tri la vue
                vuetriee_OF2.RowFilter = "PlayerID >0"
                Dim NbrJoueursEquipeNat As Integer = vuetriee_OF2.Count
                For j = 0 To NbrJoueursEquipeNat - 1
                    ListPlayer_OF2010.Items.Add(vuetriee_OF2.Item(j).Item("Nom")) 'ajoute joueurs
                Next
            Case 2
                vuetriee_OF2.Sort = "Equilibre DESC" 'tri la vue
                vuetriee_OF2.RowFilter = "PlayerID >0"
                Dim NbrJoueursEquipeNat As Integer = vuetriee_OF2.Count
                For j = 0 To NbrJoueursEquipeNat - 1
                    ListPlayer_OF2010.Items.Add(vuetriee_OF2.Item(j).Item("Nom")) 'ajoute joueurs
                Next
            Case 3
                vuetriee_OF2.Sort = "ConditionPhysique DESC" 'tri la vue
                vuetriee_OF2.RowFilter = "PlayerID >0"
                Dim NbrJoueursEquipeNat As Integer = vuetriee_OF2.Count
                For j = 0 To NbrJoueursEquipeNat - 1
                    ListPlayer_OF2010.Items.Add(vuetriee_OF2.Item(j).Item("Nom")) 'ajoute joueurs
                Next
            Case 4
                ' Case 4 matches the worked example in the dispatcher: index 4 sorts by
                ' Vitessemaximum.
                vuetriee_OF2.Sort = "Vitessemaximum DESC" 'tri la vue
                vuetriee_OF2.RowFilter = "PlayerID >0"
                Dim NbrJoueursEquipeNat As Integer = vuetriee_OF2.Count
                For j = 0 To NbrJoueursEquipeNat - 1
                    ListPlayer_OF2010.Items.Add(vuetriee_OF2.Item(j).Item("Nom")) 'ajoute joueurs
                Next
            Case 5
                vuetriee_OF2.Sort = "Acceleration DESC" 'tri la vue
                vuetriee_OF2.RowFilter = "PlayerID >0"
                Dim NbrJoueursEquipeNat As Integer = vuetriee_OF2.Count
                For j = 0 To NbrJoueursEquipeNat - 1
                    ListPlayer_OF2010.Items.Add(vuetriee_OF2.Item(j).Item("Nom")) 'ajoute joueurs
                Next
            Case 6
                vuetriee_OF2.Sort = "Reaction DESC" 'tri la vue
                vuetriee_OF2.RowFilter = "PlayerID >0"
                Dim NbrJoueursEquipeNat As Integer = vuetriee_OF2.Count
                For j = 0 To NbrJoueursEquipeNat - 1
                    ListPlayer_OF2010.Items.Add(vuetriee_OF2.Item(j).Item("Nom")) 'ajoute joueurs
                Next
            Case 7
                vuetriee_OF2.Sort = "Agilite DESC" 'tri la vue
                vuetriee_OF2.RowFilter = "PlayerID >0"
                Dim NbrJoueursEquipeNat As Integer = vuetriee_OF2.Count
                For j = 0 To NbrJoueursEquipeNat - 1
                    ListPlayer_OF2010.Items.Add(vuetriee_OF2.Item(j).Item("Nom")) 'ajoute joueurs
                Next
            Case 8
                vuetriee_OF2.Sort = "PrDribble DESC" 'tri la vue
                vuetriee_OF2.RowFilter = "PlayerID >0"
                Dim NbrJoueursEquipeNat As Integer = vuetriee_OF2.Count
                For j = 0 To NbrJoueursEquipeNat - 1
                    ListPlayer_OF2010.Items.Add(vuetriee_OF2.Item(j).Item("Nom")) 'ajoute joueurs
                Next
            Case 9
                vuetriee_OF2.Sort = "VtDribble DESC" 'tri la vue
                vuetriee_OF2.RowFilter = "PlayerID >0"
                Dim NbrJoueursEquipeNat As Integer = vuetriee_OF2.Count
                For j = 0 To NbrJoueursEquipeNat - 1
                    ListPlayer_OF2010.Items.Add(vuetriee_OF2.Item(j).Item("Nom")) 'ajoute joueurs
                Next
            Case 10
                vuetriee_OF2.Sort = "PrPasseCourte DESC" 'tri la vue
                vuetriee_OF2.RowFilter = "PlayerID >0"
                Dim NbrJoueursEquipeNat As Integer = vuetriee_OF2.Count
                For j = 0 To NbrJoueursEquipeNat - 1
                    ListPlayer_OF2010.Items.Add(vuetriee_OF2.Item(j).Item("Nom")) 'ajoute joueurs
                Next
            Case 11
                vuetriee_OF2.Sort = "VtPasseCourte DESC" 'tri la vue
                vuetriee_OF2.RowFilter = "PlayerID >0"
                Dim NbrJoueursEquipeNat As Integer = vuetriee_OF2.Count
                For j = 0 To NbrJoueursEquipeNat - 1
                    ListPlayer_OF2010.Items.Add(vuetriee_OF2.Item(j).Item("Nom")) 'ajoute joueurs
                Next
            Case 12
                vuetriee_OF2.Sort = "PrPasseLongue DESC" 'tri la vue
                vuetriee_OF2.RowFilter = "PlayerID >0"
                Dim NbrJoueursEquipeNat As Integer = vuetriee_OF2.Count
                For j = 0 To NbrJoueursEquipeNat - 1
                    ListPlayer_OF2010.Items.Add(vuetriee_OF2.Item(j).Item("Nom")) 'ajoute joueurs
                Next
            Case 13
                vuetriee_OF2.Sort = "VtPasseLongue DESC" 'tri la vue
                vuetriee_OF2.RowFilter = "PlayerID >0"
                Dim NbrJoueursEquipeNat As Integer = vuetriee_OF2.Count
                For j = 0 To NbrJoueursEquipeNat - 1
                    ListPlayer_OF2010.Items.Add(vuetriee_OF2.Item(j).Item("Nom")) 'ajoute joueurs
                Next
            Case 14
                vuetriee_OF2.Sort = "PrecisionTir DESC" 'tri la vue
                vuetriee_OF2.RowFilter = "PlayerID >0"
                Dim NbrJoueursEquipeNat As Integer = vuetriee_OF2.Count
                For j = 0 To NbrJoueursEquipeNat - 1
                    ListPlayer_OF2010.Items.Add(vuetriee_OF2.Item(j).Item("Nom")) 'ajoute joueurs
                Next
            Case 15
                vuetriee_OF2.Sort = "PuissanceTir DESC" 'tri la vue
                vuetriee_OF2.RowFilter = "PlayerID >0"
                Dim NbrJoueursEquipeNat As Integer = vuetriee_OF2.Count
                For j = 0 To NbrJoueursEquipeNat - 1
                    ListPlayer_OF2010.Items.Add(vuetriee_OF2.Item(j).Item("Nom")) 'ajoute joueurs
                Next
            Case 16
                vuetriee_OF2.Sort = "TechniqueTir DESC" 'tri la vue
                vuetriee_OF2.RowFilter = "PlayerID >0"
                Dim NbrJoueursEquipeNat As Integer = vuetriee_OF2.Count
                For j = 0 To NbrJoueursEquipeNat - 1
                    ListPlayer_OF2010.Items.Add(vuetriee_OF2.Item(j).Item("Nom")) 'ajoute joueurs
                Next
            Case 17
                vuetriee_OF2.Sort = "PrecisionCF DESC" 'tri la vue
                vuetriee_OF2.RowFilter = "PlayerID >0"
                Dim NbrJoueursEquipeNat As Integer = vuetriee_OF2.Count
                For j = 0 To NbrJoueursEquipeNat - 1
                    ListPlayer_OF2010.Items.Add(vuetriee_OF2.Item(j).Item("Nom")) 'ajoute joueurs
                Next
            Case 18
                vuetriee_OF2.Sort = "Effet DESC" 'tri la vue
                vuetriee_OF2.RowFilter = "PlayerID >0"
                Dim NbrJoueursEquipeNat As Integer = vuetriee_OF2.Count
                For j = 0 To NbrJoueursEquipeNat - 1
                    ListPlayer_OF2010.Items.Add(vuetriee_OF2.Item(j).Item("Nom")) 'ajoute joueurs
                Next
            Case 19
                vuetriee_OF2.Sort = "Tete DESC" 'tri la vue
                vuetriee_OF2.RowFilter = "PlayerID >0"
                Dim NbrJoueursEquipeNat As Integer = vuetriee_OF2.Count
                For j = 0 To NbrJoueursEquipeNat - 1
                    ListPlayer_OF2010.Items.Add(vuetriee_OF2.Item(j).Item("Nom")) 'ajoute joueurs
                Next
            Case 20
                vuetriee_OF2.Sort = "Detente DESC" 'tri la vue
                vuetriee_OF2.RowFilter = "PlayerID >0"
                Dim NbrJoueursEquipeNat As Integer = vuetriee_OF2.Count
                For j = 0 To NbrJoueursEquipeNat - 1
                    ListPlayer_OF2010.Items.Add(vuetriee_OF2.Item(j).Item("Nom")) 'ajoute joueurs
                Next
            Case 21
                vuetriee_OF2.Sort = "Technique DESC" 'tri la vue
                vuetriee_OF2.RowFilter = "PlayerID >0"
                Dim NbrJoueursEquipeNat As Integer = vuetriee_OF2.Count
                For j = 0 To NbrJoueursEquipeNat - 1
                    ListPlayer_OF2010.Items.Add(vuetriee_OF2.Item(j).Item("Nom")) 'ajoute joueurs
                Next
            Case 22
                vuetriee_OF2.Sort = "Agressivite DESC" 'tri la vue
                vuetriee_OF2.RowFilter = "PlayerID >0"
                Dim NbrJoueursEquipeNat As Integer = vuetriee_OF2.Count
                For j = 0 To NbrJoueursEquipeNat - 1
                    ListPlayer_OF2010.Items.Add(vuetriee_OF2.Item(j).Item("Nom")) 'ajoute joueurs
                Next
            Case 23
                vuetriee_OF2.Sort = "Mental DESC" 'tri la vue
                vuetriee_OF2.RowFilter = "PlayerID >0"
                Dim NbrJoueursEquipeNat As Integer = vuetriee_OF2.Count
                For j = 0 To NbrJoueursEquipeNat - 1
                    ListPlayer_OF2010.Items.Add(vuetriee_OF2.Item(j).Item("Nom")) 'ajoute joueurs
                Next
            Case 24
                vuetriee_OF2.Sort = "TechniqueGardien DESC" 'tri la vue
                vuetriee_OF2.RowFilter = "PlayerID >0"
                Dim NbrJoueursEquipeNat As Integer = vuetriee_OF2.Count
                For j = 0 To NbrJoueursEquipeNat - 1
                    ListPlayer_OF2010.Items.Add(vuetriee_OF2.Item(j).Item("Nom")) 'ajoute joueurs
                Next
            Case 25
                ' The column name contains an apostrophe and must match the table's column name
                ' exactly for the sort to apply.
                vuetriee_OF2.Sort = "Jeud'Equipe DESC" 'tri la vue
                vuetriee_OF2.RowFilter = "PlayerID >0"
                Dim NbrJoueursEquipeNat As Integer = vuetriee_OF2.Count
                For j = 0 To NbrJoueursEquipeNat - 1
                    ListPlayer_OF2010.Items.Add(vuetriee_OF2.Item(j).Item("Nom")) 'ajoute joueurs
                Next
            Case 26
                vuetriee_OF2.Sort = "Endurance DESC" 'tri la vue
                vuetriee_OF2.RowFilter = "PlayerID >0"
                Dim NbrJoueursEquipeNat As Integer = vuetriee_OF2.Count
                For j = 0 To NbrJoueursEquipeNat - 1
                    ListPlayer_OF2010.Items.Add(vuetriee_OF2.Item(j).Item("Nom")) 'ajoute joueurs
                Next
            Case 27
                vuetriee_OF2.Sort = "PrPiedFaible DESC" 'tri la vue
                vuetriee_OF2.RowFilter = "PlayerID >0"
                Dim NbrJoueursEquipeNat As Integer = vuetriee_OF2.Count
                For j = 0 To NbrJoueursEquipeNat - 1
                    ListPlayer_OF2010.Items.Add(vuetriee_OF2.Item(j).Item("Nom")) 'ajoute joueurs
                Next
            Case 28
                ' Case 28 is the last index handled. Any index above it lists nothing.
                vuetriee_OF2.Sort = "FrPiedFaible DESC" 'tri la vue
                vuetriee_OF2.RowFilter = "PlayerID >0"
                Dim NbrJoueursEquipeNat As Integer = vuetriee_OF2.Count
                For j = 0 To NbrJoueursEquipeNat - 1
                    ListPlayer_OF2010.Items.Add(vuetriee_OF2.Item(j).Item("Nom")) 'ajoute joueurs
                Next
        End Select
    End Sub

End Class
