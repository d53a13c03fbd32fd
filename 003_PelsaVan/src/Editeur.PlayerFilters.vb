' Fills the ListPlayer list box with player names from the shared table. Each time, it builds a
' new DataView that is filtered and sorted for one criterion: nationality, recorded position,
' players without a club, players attached to no team or selection, or one ability ranked from
' highest to lowest. Every method clears ListPlayer, replaces the vuetriee field with its new
' view, and then adds the Nom value of each view row in view order. After any call, item i of
' ListPlayer is therefore the name from vuetriee(i). The methods only read table and
' TableNationalite and change none of their rows.
Imports PES2014Lib.PES2014
Imports PESLib
Imports PESLib.PES2014
Imports PES2014Lib
Imports ListViewEx
Imports Microsoft.Office.Interop
Imports VB = Microsoft.VisualBasic
Imports System.Security.Cryptography

Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' Holds the view behind the names now shown in ListPlayer. Each filter method replaces it, so
    ''' its row order is the list order until the next call, and being public it exposes that order
    ''' outside this class.
    ''' </summary>
    Public vuetriee As DataView

    ''' <summary>
    ''' Lists players whose Nationalite equals the ID of the TableNationalite row at position Index,
    ''' sorted by Nom ascending; for Index 3 the ID of the fourth row is used. An Index outside that
    ''' table's rows makes the Rows lookup throw before the list is cleared. Unlike the other
    ''' filters here, this one does not require PlayerID &gt; 0.
    ''' </summary>
    Private Sub TriJoueursParNationalite(ByVal Index As Integer)

        Dim idnation As String
        Dim Indexnation As String = Index.ToString

        idnation = TableNationalite.Rows(Indexnation)("ID")

        ListPlayer.Items.Clear()
        vuetriee = New DataView(table)       ' We create a dataView in order to quick sort it
        vuetriee.Sort = "Nom ASC"
        ' Single quotes in the ID are doubled so the value stays one string literal in the filter
        ' expression; an ID of A'B becomes 'A''B'.
        vuetriee.RowFilter = "Nationalite =  '" & Replace(idnation, "'", "''") & "' "
        Dim p As Integer
        ' The loop walks the view in sorted order, so list item p matches vuetriee(p). An empty
        ' view gives Count - 1 = -1, the loop body never runs, and the list stays empty.
        For p = 0 To vuetriee.Count - 1
            ListPlayer.Items.Add(vuetriee(p)("Nom"))
        Next p

    End Sub

    ''' <summary>
    ''' Lists players with a positive PlayerID whose PositionEnregistree equals the given text
    ''' exactly, ordered by Index ascending rather than by name. The text must match the stored
    ''' value, since it is compared as a string literal.
    ''' </summary>
    Private Sub TriJoueursParPosition(ByVal Position As String)

        Dim positionFiltre As String = Position

        ListPlayer.Items.Clear()
        vuetriee = New DataView(table)       ' We create a dataView in order to quick sort it
        vuetriee.Sort = "Index ASC"
        ' Quotes are doubled as in the nationality filter, and the PlayerID > 0 clause drops rows
        ' whose ID is zero or negative.
        vuetriee.RowFilter = "PlayerID >0 and PositionEnregistree =  '" & Replace(positionFiltre, "'", "''") & "' "
        Dim i As Integer
        For i = 0 To vuetriee.Count - 1
            ListPlayer.Items.Add(vuetriee(i)("Nom"))
        Next i

    End Sub

    ''' <summary>
    ''' Lists players with a positive PlayerID and a negative Team value, in Index order. The name
    ''' is read through a DataRowView into nommodif before being added, which gives the same result
    ''' as the direct indexing used elsewhere.
    ''' </summary>
    Private Sub TriJoueursSansClub()

        Dim nommodif As String


        ListPlayer.Items.Clear()
        vuetriee = New DataView(table)       ' We create a dataView in order to quick sort it
        vuetriee.Sort = "Index ASC"
        ' The Team test is strictly below zero, so a Team value of 0 keeps a player out of this
        ' list.
        vuetriee.RowFilter = "PlayerID >0 and Team <0"
        Dim i As Integer
        For i = 0 To vuetriee.Count - 1 ' On parcours chaque joueur qui satisfait la condition 
            Dim rowView As DataRowView = vuetriee.Item(i)
            nommodif = rowView.Item("Nom")
            ListPlayer.Items.Add(nommodif)
        Next i

    End Sub

    ''' <summary>
    ''' Narrows the no-club filter further. Besides a negative Team, SelNat, Other and Classic must
    ''' all be negative, and PlayerType must differ from 'ML Young'. Rows come out in Index order.
    ''' </summary>
    Private Sub TriJoueursSansClubETselection()

        Dim nommodif As String


        ListPlayer.Items.Clear()
        vuetriee = New DataView(table)       ' We create a dataView in order to quick sort it
        vuetriee.Sort = "Index ASC"
        ' All four numeric tests are strict, so a 0 in any of SelNat, Team, Other or Classic
        ' excludes the player.
        vuetriee.RowFilter = "PlayerID >0 and SelNat < 0 and Team < 0 and Other < 0 and Classic < 0 and PlayerType <> 'ML Young' "
        Dim i As Integer
        For i = 0 To vuetriee.Count - 1 ' On parcours chaque joueur qui satisfait la condition 
            Dim rowView As DataRowView = vuetriee.Item(i)
            nommodif = rowView.Item("Nom")
            ListPlayer.Items.Add(nommodif)
        Next i

    End Sub

    ''' <summary>
    ''' Ranks every player with a positive PlayerID by one ability column, highest first. IndexCap
    ''' picks the column, from 0 to 28, in the order of the Case blocks below. For an IndexCap
    ''' outside 0 to 28 no Case matches, so the list stays empty and vuetriee is left as an
    ''' unfiltered, unsorted view of the whole table.
    ''' </summary>
    Private Sub TriJoueursParCapacite(ByVal IndexCap As Integer)

        ListPlayer.Items.Clear()
        vuetriee = New DataView(table)
        ' Each Case sets Sort and RowFilter and then repeats the same fill loop; only the column
        ' name differs. Adding an ability means adding a Case with its column name under the next
        ' IndexCap value.
        Select Case IndexCap

            ' IndexCap 0 sorts on Attaque, so the player with the largest Attaque value lands at
            ' list item 0 and vuetriee(0).
            Case 0
                vuetriee.Sort = "Attaque DESC"
                vuetriee.RowFilter = "PlayerID >0"
                Dim i As Integer
                For i = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(i)("Nom"))
                Next i

            Case 1
                vuetriee.Sort = "Defense DESC"
                vuetriee.RowFilter = "PlayerID >0"
                Dim i As Integer
                For i = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(i)("Nom"))
                Next i

            Case 2
                vuetriee.Sort = "Equilibre DESC"
                vuetriee.RowFilter = "PlayerID >0"
                Dim i As Integer
                For i = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(i)("Nom"))
                Next i

            Case 3
                vuetriee.Sort = "ConditionPhysique DESC"
                vuetriee.RowFilter = "PlayerID >0"
                Dim i As Integer
                For i = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(i)("Nom"))
                Next i

            Case 4
                vuetriee.Sort = "Vitessemaximum DESC"
                vuetriee.RowFilter = "PlayerID >0"
                Dim i As Integer
                For i = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(i)("Nom"))
                Next i

            Case 5
                vuetriee.Sort = "Acceleration DESC"
                vuetriee.RowFilter = "PlayerID >0"
                Dim i As Integer
                For i = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(i)("Nom"))
                Next i

            Case 6
                vuetriee.Sort = "Reaction DESC"
                vuetriee.RowFilter = "PlayerID >0"
                Dim i As Integer
                For i = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(i)("Nom"))
                Next i

            Case 7
                vuetriee.Sort = "Agilite DESC"
                vuetriee.RowFilter = "PlayerID >0"
                Dim i As Integer
                For i = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(i)("Nom"))
                Next i

            ' Cases 8 to 13 sort on columns whose names pair a Pr and a Vt prefix on the same
            ' stem; each column is ranked on its own.
            Case 8
                vuetriee.Sort = "PrDribble DESC"
                vuetriee.RowFilter = "PlayerID >0"
                Dim i As Integer
                For i = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(i)("Nom"))
                Next i

            Case 9
                vuetriee.Sort = "VtDribble DESC"
                vuetriee.RowFilter = "PlayerID >0"
                Dim i As Integer
                For i = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(i)("Nom"))
                Next i

            Case 10
                vuetriee.Sort = "PrPasseCourte DESC"
                vuetriee.RowFilter = "PlayerID >0"
                Dim i As Integer
                For i = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(i)("Nom"))
                Next i

            Case 11
                vuetriee.Sort = "VtPasseCourte DESC"
                vuetriee.RowFilter = "PlayerID >0"
                Dim i As Integer
                For i = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(i)("Nom"))
                Next i

            Case 12
                vuetriee.Sort = "PrPasseLongue DESC"
                vuetriee.RowFilter = "PlayerID >0"
                Dim i As Integer
                For i = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(i)("Nom"))
                Next i

            Case 13
                vuetriee.Sort = "VtPasseLongue DESC"
                vuetriee.RowFilter = "PlayerID >0"
                Dim i As Integer
                For i = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(i)("Nom"))
                Next i

            ' Cases 14 to 17 each rank one column, from PrecisionTir to PrecisionCF, still
            ' descending and still excluding rows without a positive PlayerID.
            Case 14
                vuetriee.Sort = "PrecisionTir DESC"
                vuetriee.RowFilter = "PlayerID >0"
                Dim i As Integer
                For i = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(i)("Nom"))
                Next i

            Case 15
                vuetriee.Sort = "PuissanceTir DESC"
                vuetriee.RowFilter = "PlayerID >0"
                Dim i As Integer
                For i = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(i)("Nom"))
                Next i

            Case 16
                vuetriee.Sort = "TechniqueTir DESC"
                vuetriee.RowFilter = "PlayerID >0"
                Dim i As Integer
                For i = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(i)("Nom"))
                Next i

            Case 17
                vuetriee.Sort = "PrecisionCF DESC"
                vuetriee.RowFilter = "PlayerID >0"
                Dim i As Integer
                For i = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(i)("Nom"))
                Next i

            Case 18
                vuetriee.Sort = "Effet DESC"
                vuetriee.RowFilter = "PlayerID >0"
                Dim i As Integer
                For i = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(i)("Nom"))
                Next i

            Case 19
                vuetriee.Sort = "Tete DESC"
                vuetriee.RowFilter = "PlayerID >0"
                Dim i As Integer
                For i = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(i)("Nom"))
                Next i

            Case 20
                vuetriee.Sort = "Detente DESC"
                vuetriee.RowFilter = "PlayerID >0"
                Dim i As Integer
                For i = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(i)("Nom"))
                Next i

            Case 21
                vuetriee.Sort = "Technique DESC"
                vuetriee.RowFilter = "PlayerID >0"
                Dim i As Integer
                For i = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(i)("Nom"))
                Next i

            Case 22
                vuetriee.Sort = "Agressivite DESC"
                vuetriee.RowFilter = "PlayerID >0"
                Dim i As Integer
                For i = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(i)("Nom"))
                Next i

            Case 23
                vuetriee.Sort = "Mental DESC"
                vuetriee.RowFilter = "PlayerID >0"
                Dim i As Integer
                For i = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(i)("Nom"))
                Next i

            ' IndexCap 24 ranks TechniqueGardien across all players, not just one position,
            ' because the filter here is only PlayerID > 0.
            Case 24
                vuetriee.Sort = "TechniqueGardien DESC"
                vuetriee.RowFilter = "PlayerID >0"
                Dim i As Integer
                For i = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(i)("Nom"))
                Next i

            Case 25
                vuetriee.Sort = "Jeud'Equipe DESC"
                vuetriee.RowFilter = "PlayerID >0"
                Dim i As Integer
                For i = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(i)("Nom"))
                Next i

            Case 26
                vuetriee.Sort = "Endurance DESC"
                vuetriee.RowFilter = "PlayerID >0"
                Dim i As Integer
                For i = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(i)("Nom"))
                Next i

            Case 27
                vuetriee.Sort = "PrPiedFaible DESC"
                vuetriee.RowFilter = "PlayerID >0"
                Dim i As Integer
                For i = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(i)("Nom"))
                Next i

            ' IndexCap 28 is the last value handled; any higher value falls through the Select
            ' Case with the empty-list result described above.
            Case 28
                vuetriee.Sort = "FrPiedFaible DESC"
                vuetriee.RowFilter = "PlayerID >0"
                Dim i As Integer
                For i = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(i)("Nom"))
                Next i

        End Select

    End Sub

End Class
