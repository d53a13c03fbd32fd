' Reacts to a change in the general formation drop-down by either refreshing player positions at
' once or offering a list of variants in the detail drop-down. The selected index of
' ComboBox_GeneForm picks one of ten branches. Indices 0 and 9 disable CBoxDetailForm. Indices 1
' to 8 enable it, replace its entries with labels grouped as A, B and C, and select the first
' entry. Only index 0 calls AfficherPositionJoueur_PT1, with the current team index. For indices 1
' to 8, the handler ends by selecting an entry, which raises the detail drop-down's own
' SelectedIndexChanged event.
Partial Public Class Teams_2014_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every selection change of ComboBox_GeneForm, including changes made from code. The
    ''' handler does nothing for an index outside 0 to 9, such as -1 when nothing is selected.
    ''' </summary>
    Private Sub CBoxGeneForm_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_GeneForm.SelectedIndexChanged
        Dim j, k As Integer
        k = ComboBox_Change_Preset_Tactics.SelectedIndex
        ' j alone decides the branch below. Each value from 0 to 9 has its own Case.
        j = ComboBox_GeneForm.SelectedIndex
        ' The team index is read once so that the position refresh in case 0 works on the team
        ' that is current when the event fires.
        Dim index_equipeCourante As Integer = Current_Team_Index
        Select Case j
            Case 0
                ' The detail list is disabled but not cleared, so entries from an earlier
                ' formation stay visible, greyed out.
                CBoxDetailForm.Enabled = False
                AfficherPositionJoueur_PT1(index_equipeCourante)
            Case 1
                CBoxDetailForm.Enabled = True
                ' Clearing first stops the entries from piling up when the user switches
                ' formations several times. Clearing also resets SelectedIndex to -1.
                CBoxDetailForm.Items.Clear()
                ' This list has 6 A labels, 5 B labels and 4 C labels, so 15 entries with indices
                ' 0 to 14.
                CBoxDetailForm.Items.Add("A-1")
                CBoxDetailForm.Items.Add("A-2")
                CBoxDetailForm.Items.Add("A-3")
                CBoxDetailForm.Items.Add("A-4")
                CBoxDetailForm.Items.Add("A-5")
                CBoxDetailForm.Items.Add("A-6")
                CBoxDetailForm.Items.Add("B-1")
                CBoxDetailForm.Items.Add("B-2")
                CBoxDetailForm.Items.Add("B-3")
                CBoxDetailForm.Items.Add("B-4")
                CBoxDetailForm.Items.Add("B-5")
                CBoxDetailForm.Items.Add("C-1")
                CBoxDetailForm.Items.Add("C-2")
                CBoxDetailForm.Items.Add("C-3")
                CBoxDetailForm.Items.Add("C-4")
                ' After Clear the index is -1, so setting it to 0 always counts as a change and
                ' raises CBoxDetailForm.SelectedIndexChanged for the "A-1" entry. Without this
                ' line, no detail variant would be selected.
                CBoxDetailForm.SelectedIndex = 0
            ' The entries are 5 A, 4 B and 6 C, which is 15 in all. This is the same list that
            ' cases 6 and 7 build.
            Case 2
                CBoxDetailForm.Enabled = True
                CBoxDetailForm.Items.Clear()
                CBoxDetailForm.Items.Add("A-1")
                CBoxDetailForm.Items.Add("A-2")
                CBoxDetailForm.Items.Add("A-3")
                CBoxDetailForm.Items.Add("A-4")
                CBoxDetailForm.Items.Add("A-5")
                CBoxDetailForm.Items.Add("B-1")
                CBoxDetailForm.Items.Add("B-2")
                CBoxDetailForm.Items.Add("B-3")
                CBoxDetailForm.Items.Add("B-4")
                CBoxDetailForm.Items.Add("C-1")
                CBoxDetailForm.Items.Add("C-2")
                CBoxDetailForm.Items.Add("C-3")
                CBoxDetailForm.Items.Add("C-4")
                CBoxDetailForm.Items.Add("C-5")
                CBoxDetailForm.Items.Add("C-6")
                CBoxDetailForm.SelectedIndex = 0
            ' The entries are 4 A, 2 B and 5 C, which is 11 in all. This is the same list that
            ' case 8 builds.
            Case 3
                CBoxDetailForm.Enabled = True
                CBoxDetailForm.Items.Clear()
                CBoxDetailForm.Items.Add("A-1")
                CBoxDetailForm.Items.Add("A-2")
                CBoxDetailForm.Items.Add("A-3")
                CBoxDetailForm.Items.Add("A-4")
                CBoxDetailForm.Items.Add("B-1")
                CBoxDetailForm.Items.Add("B-2")
                CBoxDetailForm.Items.Add("C-1")
                CBoxDetailForm.Items.Add("C-2")
                CBoxDetailForm.Items.Add("C-3")
                CBoxDetailForm.Items.Add("C-4")
                CBoxDetailForm.Items.Add("C-5")
                CBoxDetailForm.SelectedIndex = 0
            ' This list has no C group: 5 A labels and 6 B labels, so 11 entries.
            Case 4
                CBoxDetailForm.Enabled = True
                CBoxDetailForm.Items.Clear()
                CBoxDetailForm.Items.Add("A-1")
                CBoxDetailForm.Items.Add("A-2")
                CBoxDetailForm.Items.Add("A-3")
                CBoxDetailForm.Items.Add("A-4")
                CBoxDetailForm.Items.Add("A-5")
                CBoxDetailForm.Items.Add("B-1")
                CBoxDetailForm.Items.Add("B-2")
                CBoxDetailForm.Items.Add("B-3")
                CBoxDetailForm.Items.Add("B-4")
                CBoxDetailForm.Items.Add("B-5")
                CBoxDetailForm.Items.Add("B-6")
                CBoxDetailForm.SelectedIndex = 0
            ' This list also has no C group: 6 A labels and 5 B labels, so 11 entries.
            Case 5
                CBoxDetailForm.Enabled = True
                CBoxDetailForm.Items.Clear()
                CBoxDetailForm.Items.Add("A-1")
                CBoxDetailForm.Items.Add("A-2")
                CBoxDetailForm.Items.Add("A-3")
                CBoxDetailForm.Items.Add("A-4")
                CBoxDetailForm.Items.Add("A-5")
                CBoxDetailForm.Items.Add("A-6")
                CBoxDetailForm.Items.Add("B-1")
                CBoxDetailForm.Items.Add("B-2")
                CBoxDetailForm.Items.Add("B-3")
                CBoxDetailForm.Items.Add("B-4")
                CBoxDetailForm.Items.Add("B-5")
                CBoxDetailForm.SelectedIndex = 0
            ' Same content as case 2: A-1 to A-5, B-1 to B-4 and C-1 to C-6, so "C-6" sits at
            ' index 14.
            Case 6
                CBoxDetailForm.Enabled = True
                CBoxDetailForm.Items.Clear()
                CBoxDetailForm.Items.Add("A-1")
                CBoxDetailForm.Items.Add("A-2")
                CBoxDetailForm.Items.Add("A-3")
                CBoxDetailForm.Items.Add("A-4")
                CBoxDetailForm.Items.Add("A-5")
                CBoxDetailForm.Items.Add("B-1")
                CBoxDetailForm.Items.Add("B-2")
                CBoxDetailForm.Items.Add("B-3")
                CBoxDetailForm.Items.Add("B-4")
                CBoxDetailForm.Items.Add("C-1")
                CBoxDetailForm.Items.Add("C-2")
                CBoxDetailForm.Items.Add("C-3")
                CBoxDetailForm.Items.Add("C-4")
                CBoxDetailForm.Items.Add("C-5")
                CBoxDetailForm.Items.Add("C-6")
                CBoxDetailForm.SelectedIndex = 0
            ' Same content as cases 2 and 6. A change in any one of these three lists must be
            ' copied by hand to the others if they are to stay equal.
            Case 7
                CBoxDetailForm.Enabled = True
                CBoxDetailForm.Items.Clear()
                CBoxDetailForm.Items.Add("A-1")
                CBoxDetailForm.Items.Add("A-2")
                CBoxDetailForm.Items.Add("A-3")
                CBoxDetailForm.Items.Add("A-4")
                CBoxDetailForm.Items.Add("A-5")
                CBoxDetailForm.Items.Add("B-1")
                CBoxDetailForm.Items.Add("B-2")
                CBoxDetailForm.Items.Add("B-3")
                CBoxDetailForm.Items.Add("B-4")
                CBoxDetailForm.Items.Add("C-1")
                CBoxDetailForm.Items.Add("C-2")
                CBoxDetailForm.Items.Add("C-3")
                CBoxDetailForm.Items.Add("C-4")
                CBoxDetailForm.Items.Add("C-5")
                CBoxDetailForm.Items.Add("C-6")
                CBoxDetailForm.SelectedIndex = 0
            ' Same content as case 3: A-1 to A-4, B-1 to B-2 and C-1 to C-5, so "C-5" sits at
            ' index 10.
            Case 8
                CBoxDetailForm.Enabled = True
                CBoxDetailForm.Items.Clear()
                CBoxDetailForm.Items.Add("A-1")
                CBoxDetailForm.Items.Add("A-2")
                CBoxDetailForm.Items.Add("A-3")
                CBoxDetailForm.Items.Add("A-4")
                CBoxDetailForm.Items.Add("B-1")
                CBoxDetailForm.Items.Add("B-2")
                CBoxDetailForm.Items.Add("C-1")
                CBoxDetailForm.Items.Add("C-2")
                CBoxDetailForm.Items.Add("C-3")
                CBoxDetailForm.Items.Add("C-4")
                CBoxDetailForm.Items.Add("C-5")
                CBoxDetailForm.SelectedIndex = 0
            Case 9
                ' Unlike case 0, this branch neither clears the list nor redraws positions. It
                ' only greys out the detail drop-down.
                CBoxDetailForm.Enabled = False
        End Select

    End Sub

End Class
