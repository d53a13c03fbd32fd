' Lets the user browse a player table (tableCSV) through a mode combo: index order, alphabetical
' order, filter by nationality, or filter by club. The two filter modes use a second combo to
' choose the value. They then build a sorted, filtered DataView in vuetrieeCSV and list column 1
' of each matching row in ListPlayerCSV. Choosing a listed name reads column 118 of the matching
' view row as a row number into tableCSV, then copies that row's columns into text boxes, check
' boxes and labels. This lookup assumes list positions line up with vuetrieeCSV's rows. A
' type-ahead search box and a drag source for copying names into ListPlayer complete the screen.
Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

    'DataTable - DataView
    Public tableCSV As DataTable

#Region "Players_OF2011"
#Region "Tri par Index - Email - Ordre Alpha"
    ''' <summary>
    ''' Keeps only rows whose column 5 equals the nationality chosen in ComboSelecCSV. The column is
    ''' named first so the sort and filter expressions can refer to it. The list is rebuilt in view
    ''' order, which the selection handler relies on.
    ''' </summary>
    Private Sub TriJoueursParNationaliteCSV()
        tableCSV.Columns(5).ColumnName = "Nationality"
        tableCSV.Columns(5).DataType = Type.GetType("System.String")
        ListPlayerCSV.Items.Clear()
        Dim expressionTri1 As [String] = ComboSelecCSV.SelectedItem.ToString()
        vuetrieeCSV = New DataView(tableCSV)
        vuetrieeCSV.Sort = "Nationality ASC"
        ' Single quotes in the value are doubled so the RowFilter literal stays well formed, e.g.
        ' Côte d'Ivoire becomes Côte d''Ivoire inside the quotes.
        vuetrieeCSV.RowFilter = "Nationality = '" & expressionTri1.Replace("'", "''") & "' "
        Dim compteur As Integer
        For compteur = 0 To vuetrieeCSV.Count - 1
            ListPlayerCSV.Items.Add(vuetrieeCSV(compteur)(1))
        Next
    End Sub

    ''' <summary>
    ''' Works like the nationality filter but on column 84 under the name Club; runs each time a
    ''' club is chosen in mode 3.
    ''' </summary>
    Private Sub TriJoueursParEquipeCSV()
        tableCSV.Columns(84).ColumnName = "Club"
        tableCSV.Columns(84).DataType = Type.GetType("System.String")
        ListPlayerCSV.Items.Clear()
        Dim expressionTri1 As [String] = ComboSelecCSV.SelectedItem.ToString()
        vuetrieeCSV = New DataView(tableCSV)
        vuetrieeCSV.Sort = "Club ASC"
        vuetrieeCSV.RowFilter = "Club =  '" & expressionTri1.Replace("'", "''") & "' "
        Dim compteur As Integer
        For compteur = 0 To vuetrieeCSV.Count - 1
            ListPlayerCSV.Items.Add(vuetrieeCSV(compteur)(1))
        Next
    End Sub

    ''' <summary>
    ''' Modes 0 and 1 fill the list at once and disable the value combo; modes 2 and 3 enable it and
    ''' refill it with the available choices.
    ''' </summary>
    Private Sub ComboCSV_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboCSV.SelectedIndexChanged
        Select Case ComboCSV.SelectedIndex
            Case 0
                ComboSelecCSV.Enabled = False
                TriJoueursParIndexCSV()
                LabelNbPlayersCSV.Text = ListPlayerCSV.Items.Count & " players_OF2011 found "
            Case 1
                ComboSelecCSV.Enabled = False
                TriJoueursParOrdreAlphaCSV()
                LabelNbPlayersCSV.Text = ListPlayerCSV.Items.Count & " players_OF2011 found "
            Case 2
                ComboSelecCSV.Enabled = True
                ComboSelecCSV.Items.Clear()
                ' Nationality mode selects no value here, so the list and the count shown stay as
                ' they were until the user picks a nationality.
                AfficherNationalitesCSV()
                LabelNbPlayersCSV.Text = ListPlayerCSV.Items.Count & " players_OF2011 found "
            Case 3
                ComboSelecCSV.Enabled = True
                ComboSelecCSV.Items.Clear()
                AfficherEquipesCSV()
                ' Clear left SelectedIndex at -1, so setting 0 raises
                ' ComboSelecCSV_SelectedIndexChanged, which filters to the first club and sets the
                ' count label. If AfficherEquipesCSV added no item, this assignment raises
                ' ArgumentOutOfRangeException.
                ComboSelecCSV.SelectedIndex = 0
                TextBoxTeamOFCSV.Enabled = True
                TextBoxNbPlayerTeamOFCSV.Enabled = True
                ' The import button is enabled only when ComboBox1 is on its fourth entry (index
                ' 3).
                If ComboBox1.SelectedIndex = 3 Then ButtonImportPlayersCSV.Enabled = True

        End Select
        ' Any error from selecting the first ListPlayer item, such as when it has no items, is
        ' swallowed.
        Try
            ListPlayer.SelectedIndex = 0
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Acts only in modes 2 and 3; in modes 0 and 1 the value combo is disabled and nothing happens
    ''' here.
    ''' </summary>
    Private Sub ComboSelecCSV_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboSelecCSV.SelectedIndexChanged
        Select Case ComboCSV.SelectedIndex
            Case 2
                TriJoueursParNationaliteCSV()
                LabelNbPlayersCSV.Text = ListPlayerCSV.Items.Count & " players_OF2011 found "
            Case 3
                TriJoueursParEquipeCSV()
                LabelNbPlayersCSV.Text = ListPlayerCSV.Items.Count & " players_OF2011 found "
                ' Club mode also copies the club name and its player count into the team boxes
                ' that the mode switch enabled.
                TextBoxTeamOFCSV.Text = ComboSelecCSV.Text
                TextBoxNbPlayerTeamOFCSV.Text = ListPlayerCSV.Items.Count
        End Select
    End Sub
#End Region

#Region "Tri par Index - Email - Ordre Alpha"
    ''' <summary>
    ''' Wired to both Click and SelectedIndexChanged, so one click can refresh the fields twice; the
    ''' result does not depend on which event fired.
    ''' </summary>
    Private Sub listPlayerCSV_Click(sender As Object, e As EventArgs) Handles ListPlayerCSV.Click, ListPlayerCSV.SelectedIndexChanged


        Dim indtri As Integer = ComboCSV.SelectedIndex
        Dim indtri2 As Integer = ComboSelecCSV.SelectedIndex
        Dim index As Integer
        Dim Pos2008 As Integer

        index = ListPlayerCSV.SelectedIndex
        ' Clearing the list resets the selection to -1, which ends here and leaves the fields
        ' unchanged.
        If index = -1 Then Exit Sub
        ' Column 118 of the view row holds a row number in tableCSV. For example, if the third
        ' listed name's view row has 42 there, every field is read from tableCSV.Rows(42).
        Pos2008 = vuetrieeCSV(index)(118)
        TextBoxCSVID.Text = Pos2008

        TextBoxCSVName.Text = tableCSV.Rows(Pos2008)(1)
        TextBoxCSVShirtName.Text = tableCSV.Rows(Pos2008)(2)
        TextBoxCSVSpacing.Text = tableCSV.Rows(Pos2008)(3)
        TextBoxCSVAge.Text = tableCSV.Rows(Pos2008)(4)

        TextBoxCSVNationality.Text = tableCSV.Rows(Pos2008)(5)
        TextBoxCSVStrongerFoot.Text = tableCSV.Rows(Pos2008)(6)
        TextBoxCSVFavSide.Text = tableCSV.Rows(Pos2008)(7)

        TextBoxCSVHeight.Text = tableCSV.Rows(Pos2008)(8)
        TextBoxCSVWeight.Text = tableCSV.Rows(Pos2008)(9)

        TextBoxCSVWFA.Text = tableCSV.Rows(Pos2008)(10)
        TextBoxCSVWFF.Text = tableCSV.Rows(Pos2008)(11)
        TextBoxCondition.Text = tableCSV.Rows(Pos2008)(12)
        TextBoxCSVInjury.Text = tableCSV.Rows(Pos2008)(13)

        TextBoxSelNatCSV.Text = tableCSV.Rows(Pos2008)(82)
        TextBoxClubCSV.Text = tableCSV.Rows(Pos2008)(84)

        TextBoxCSVRegistered.Text = tableCSV.Rows(Pos2008)(14)

        ' Columns 15 to 26 are position flags, converted implicitly to Boolean for the check
        ' boxes.
        CheckBoxCSVGK.Checked = tableCSV.Rows(Pos2008)(15)
        CheckBoxCSVCWP.Checked = tableCSV.Rows(Pos2008)(16)
        CheckBoxCSVCB.Checked = tableCSV.Rows(Pos2008)(17)
        CheckBoxCSVSB.Checked = tableCSV.Rows(Pos2008)(18)
        CheckBoxCSVDMF.Checked = tableCSV.Rows(Pos2008)(19)
        CheckBoxCSVWB.Checked = tableCSV.Rows(Pos2008)(20)
        CheckBoxCSVCMF.Checked = tableCSV.Rows(Pos2008)(21)
        CheckBoxCSVSMF.Checked = tableCSV.Rows(Pos2008)(22)
        CheckBoxCSVAMF.Checked = tableCSV.Rows(Pos2008)(23)
        CheckBoxCSVWF.Checked = tableCSV.Rows(Pos2008)(24)
        CheckBoxCSVSS.Checked = tableCSV.Rows(Pos2008)(25)
        CheckBoxCSVCF.Checked = tableCSV.Rows(Pos2008)(26)

        ' Columns 27 to 52 go to Label765 down to Label740, one column per label in descending
        ' label number.
        Label765.Text = tableCSV.Rows(Pos2008)(27)
        Label764.Text = tableCSV.Rows(Pos2008)(28)
        Label763.Text = tableCSV.Rows(Pos2008)(29)
        Label762.Text = tableCSV.Rows(Pos2008)(30)
        Label761.Text = tableCSV.Rows(Pos2008)(31)
        Label760.Text = tableCSV.Rows(Pos2008)(32)
        Label759.Text = tableCSV.Rows(Pos2008)(33)
        Label758.Text = tableCSV.Rows(Pos2008)(34)
        Label757.Text = tableCSV.Rows(Pos2008)(35)
        Label756.Text = tableCSV.Rows(Pos2008)(36)
        Label755.Text = tableCSV.Rows(Pos2008)(37)
        Label754.Text = tableCSV.Rows(Pos2008)(38)
        Label753.Text = tableCSV.Rows(Pos2008)(39)
        Label752.Text = tableCSV.Rows(Pos2008)(40)
        Label751.Text = tableCSV.Rows(Pos2008)(41)
        Label750.Text = tableCSV.Rows(Pos2008)(42)
        Label749.Text = tableCSV.Rows(Pos2008)(43)
        Label748.Text = tableCSV.Rows(Pos2008)(44)
        Label747.Text = tableCSV.Rows(Pos2008)(45)
        Label746.Text = tableCSV.Rows(Pos2008)(46)
        Label745.Text = tableCSV.Rows(Pos2008)(47)
        Label744.Text = tableCSV.Rows(Pos2008)(48)
        Label743.Text = tableCSV.Rows(Pos2008)(49)
        Label742.Text = tableCSV.Rows(Pos2008)(50)
        Label741.Text = tableCSV.Rows(Pos2008)(51)
        Label740.Text = tableCSV.Rows(Pos2008)(52)

        ' Columns 53 to 75 enable or grey out one label per flag instead of showing a value.
        If tableCSV.Rows(Pos2008)(53) = True Then Label736.Enabled = True Else Label736.Enabled = False 'CHE
        If tableCSV.Rows(Pos2008)(54) = True Then Label735.Enabled = True Else Label735.Enabled = False 'ENG
        If tableCSV.Rows(Pos2008)(55) = True Then Label734.Enabled = True Else Label734.Enabled = False 'ESP
        If tableCSV.Rows(Pos2008)(56) = True Then Label733.Enabled = True Else Label733.Enabled = False 'FRA
        If tableCSV.Rows(Pos2008)(57) = True Then Label732.Enabled = True Else Label732.Enabled = False 'GER
        If tableCSV.Rows(Pos2008)(58) = True Then Label731.Enabled = True Else Label731.Enabled = False 'ITA
        If tableCSV.Rows(Pos2008)(59) = True Then Label730.Enabled = True Else Label730.Enabled = False 'KOR
        If tableCSV.Rows(Pos2008)(60) = True Then Label729.Enabled = True Else Label729.Enabled = False 'LAM
        If tableCSV.Rows(Pos2008)(61) = True Then Label728.Enabled = True Else Label728.Enabled = False 'NLD
        If tableCSV.Rows(Pos2008)(62) = True Then Label727.Enabled = True Else Label727.Enabled = False 'POL
        If tableCSV.Rows(Pos2008)(63) = True Then Label726.Enabled = True Else Label726.Enabled = False 'POR
        If tableCSV.Rows(Pos2008)(64) = True Then Label725.Enabled = True Else Label725.Enabled = False 'RUS
        If tableCSV.Rows(Pos2008)(65) = True Then Label724.Enabled = True Else Label724.Enabled = False 'SCO
        If tableCSV.Rows(Pos2008)(66) = True Then Label723.Enabled = True Else Label723.Enabled = False 'TUR
        If tableCSV.Rows(Pos2008)(67) = True Then Label722.Enabled = True Else Label722.Enabled = False 'USA
        If tableCSV.Rows(Pos2008)(68) = True Then Label721.Enabled = True Else Label721.Enabled = False 'WLD
        If tableCSV.Rows(Pos2008)(69) = True Then Label720.Enabled = True Else Label720.Enabled = False 'WNR
        If tableCSV.Rows(Pos2008)(70) = True Then Label719.Enabled = True Else Label719.Enabled = False 'WTF
        If tableCSV.Rows(Pos2008)(71) = True Then Label428.Enabled = True Else Label428.Enabled = False 'KCP
        If tableCSV.Rows(Pos2008)(72) = True Then Label184.Enabled = True Else Label184.Enabled = False 'KEC
        If tableCSV.Rows(Pos2008)(73) = True Then Label182.Enabled = True Else Label182.Enabled = False 'KEN
        If tableCSV.Rows(Pos2008)(74) = True Then Label398.Enabled = True Else Label398.Enabled = False 'KEU
        If tableCSV.Rows(Pos2008)(75) = True Then Label181.Enabled = True Else Label181.Enabled = False 'KEY

        ' Runs after every field above is set, so it sees the newly shown player.
        AffichageCouleurTextboxCSV()
    End Sub

    Private Sub TextSearchCSV_TextChanged(sender As Object, e As EventArgs) Handles TextSearchCSV.TextChanged
        Dim verif As Integer
        ' FindString returns the first item that starts with the typed text, ignoring case, or -1.
        ' Selecting that item raises the selection handler, which shows the player.
        verif = ListPlayerCSV.FindString(TextSearchCSV.Text)
        If verif <> -1 Then 'true - false
            ListPlayerCSV.SelectedIndex = verif
        Else
            MessageBox.Show("No player match !")
            ' Clearing the box raises TextChanged again with empty text.
            TextSearchCSV.Clear()
        End If
    End Sub

    Private Sub ListPlayerCSV_MouseMove(sender As Object, e As MouseEventArgs) Handles ListPlayerCSV.MouseMove
        ' Effectue Le DragDrop d'un Item 
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            ' ListPlayer accepts drops only while this drag runs. DoDragDrop blocks until the drop
            ' completes or is cancelled, and AllowDrop is switched off afterwards, also on mouse
            ' moves without the button held.
            ListPlayer.AllowDrop = True
            Dim indexItem As Integer = ListPlayerCSV.IndexFromPoint(e.X, e.Y)
            If indexItem <> ListBox.NoMatches Then
                Dim objModele As Object
                objModele = ListPlayerCSV.Items(indexItem)
                ListPlayerCSV.DoDragDrop(objModele, DragDropEffects.Copy Or DragDropEffects.Move)
            End If
        End If
        ListPlayer.AllowDrop = False
    End Sub

#End Region

#End Region
End Class
