' Fills the form's ToolStripListPlayer with player names, ordered by the ability column picked by
' an integer index, highest value first in all but one case. Each call builds a fresh DataView
' over the main form's Table_Players_2013 and stores it in vue_triee, so that view always matches
' the order of the names currently shown. Only the Nom column reaches the list. Sorting happens in
' the view, which leaves the underlying table's own row order untouched.
Partial Public Class PES2013_Import_OF2_Form
    Inherits System.Windows.Forms.Form

#Region "Controle Recherche de joueurs "


#Region "Tri"
    ''' <summary>
    ''' IndexCap selects the sort column, from 0 for Attaque to 28 for Jeud'Equipe. Every branch
    ''' runs the same loop and differs only in the Sort string, so a new ability needs only another
    ''' Case with its column name.
    ''' </summary>
    Private Sub TriJoueursParCapacite(ByVal IndexCap As Integer)
        ' The list is cleared before anything is added, so it only ever holds names from the
        ' current sort. With an IndexCap outside 0 to 28, no Case matches and the list is left
        ' empty.
        Me.ToolStripListPlayer.Items.Clear()
        ' A new view is built on each call and replaces the previous one in vue_triee. Its rows
        ' therefore follow the table as it stands now. After an unmatched index, vue_triee holds
        ' this unsorted view.
        vue_triee = New DataView(Parametres_Generaux.Main_Form.Table_Players_2013)
        ' Each Case sets Sort before reading any rows, because the view's indexer returns rows in
        ' sorted order only once Sort is set.
        Select Case IndexCap
            Case 0
                ' DESC puts the highest value first. For example, players with Attaque 80, 92 and
                ' 75 are listed in the order 92, 80, 75.
                vue_triee.Sort = "Attaque DESC"
                'alimente la liste des joueurs par attaque
                For i As Integer = 0 To vue_triee.Count - 1
                    ' Only the name is added. Item i in the list is row i of vue_triee, so a
                    ' selected list index can be looked up in vue_triee to reach the full row.
                    ToolStripListPlayer.Items.Add(vue_triee(i).Item("Nom"))
                Next
            Case 1
                vue_triee.Sort = "Defense DESC"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i).Item("Nom"))
                Next
            Case 2
                vue_triee.Sort = "Tete DESC"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i).Item("Nom"))
                Next
            Case 3
                vue_triee.Sort = "PrDribble DESC"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i).Item("Nom"))
                Next
            Case 4
                vue_triee.Sort = "PrPasseCourte DESC"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i).Item("Nom"))
                Next
            Case 5
                vue_triee.Sort = "VtPasseCourte DESC"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i).Item("Nom"))
                Next
            Case 6
                vue_triee.Sort = "PrPasseLongue DESC"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i).Item("Nom"))
                Next
            Case 7
                vue_triee.Sort = "VtPasseLongue DESC"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i).Item("Nom"))
                Next
            Case 8
                vue_triee.Sort = "PrecisionTir DESC"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i).Item("Nom"))
                Next
            Case 9
                vue_triee.Sort = "PrecisionCF DESC"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i).Item("Nom"))
                Next
            Case 10
                vue_triee.Sort = "Effet DESC"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i).Item("Nom"))
                Next
            Case 11
                vue_triee.Sort = "Technique DESC"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i).Item("Nom"))
                Next
            Case 12
                vue_triee.Sort = "PrPiedFaible DESC"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i).Item("Nom"))
                Next
            Case 13
                vue_triee.Sort = "FrPiedFaible DESC"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i).Item("Nom"))
                Next
            Case 14
                vue_triee.Sort = "TechniqueGardien DESC"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i).Item("Nom"))
                Next
            Case 15
                vue_triee.Sort = "Reaction DESC"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i).Item("Nom"))
                Next
            Case 16
                vue_triee.Sort = "Agilite DESC"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i).Item("Nom"))
                Next
            Case 17
                vue_triee.Sort = "VtDribble DESC"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i).Item("Nom"))
                Next
            Case 18
                vue_triee.Sort = "Vitessemaximum DESC"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i).Item("Nom"))
                Next
            Case 19
                vue_triee.Sort = "Equilibre DESC"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i).Item("Nom"))
                Next
            Case 20
                vue_triee.Sort = "ConditionPhysique DESC"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i).Item("Nom"))
                Next
            Case 21
                vue_triee.Sort = "PuissanceTir DESC"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i).Item("Nom"))
                Next
            Case 22
                vue_triee.Sort = "Detente DESC"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i).Item("Nom"))
                Next
            Case 23
                ' This is the only branch without DESC, so FrequenceBlessure is sorted ascending
                ' and the lowest value comes first. With values 3, 1 and 2, the order is 1, 2, 3.
                vue_triee.Sort = "FrequenceBlessure"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i).Item("Nom"))
                Next
            Case 24
                vue_triee.Sort = "Agressivite DESC"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i).Item("Nom"))
                Next
            Case 25
                vue_triee.Sort = "Acceleration DESC"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i).Item("Nom"))
                Next
            Case 26
                vue_triee.Sort = "Endurance DESC"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i).Item("Nom"))
                Next
            Case 27
                vue_triee.Sort = "Mental DESC"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i).Item("Nom"))
                Next
            Case 28
                ' The column name contains an apostrophe and is passed to Sort as written, with no
                ' brackets or escaping.
                vue_triee.Sort = "Jeud'Equipe DESC"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i).Item("Nom"))
                Next
        End Select
    End Sub
#End Region

#End Region


End Class
