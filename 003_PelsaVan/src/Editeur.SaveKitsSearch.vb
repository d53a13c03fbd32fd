' Copies the kit settings from the shared editor controls into the selected team's row of DtTeam.
' It searches the vuetriee view for player names and fills ListPlayer and tableSearch with the
' matches. It keeps the Exact, Contains and Starts-with search toggles mutually exclusive. It
' colours three rating spinners by value band before calling Afficher_Radar. Saving relies on
' ListTeam's item order matching DtTeam's row order. Searching reads vuetriee and replaces the
' class-level tableSearch, reusing the class-level row field for each match.
Imports PES2008Lib.PES2008File
Imports PES2009Lib.PES2009File
Imports PES2010Lib.PES2010File
Imports PES2011Lib.PES2011File
Imports PES2012Lib.PES2012File
Imports PES2013Lib.PES2013File
Imports PES2014Lib.PES2014File
Imports PESLib.PlayerExtension
Imports PESLib.Tactic
Imports PESLib.Team
Imports System.Data
Imports System.Math

Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

#Region " Colors Functions "

#Region " Kits "

#Region " KIT 0 Funtions"

 

#End Region


#Region " Save Kits "


''' <summary>
''' The four radio buttons choose which column prefix (PlHome, PlAway, GKHome or GKAway) receives
''' the values, so one set of controls edits whichever kit is selected. Nothing is written if no
''' team is selected or no radio button is checked.
''' </summary>
Private Sub ButtonSaveKits_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSaveKits.Click
        ' SelectedIndex is -1 when no team is selected; the guard below prevents DtTeam.Rows(-1)
        ' from throwing.
        Dim myIndex As Integer = ListTeam.SelectedIndex
        If myIndex >= 0 Then

           
            ' Only the first checked radio button's branch runs.
            If RdioBtnKitHome.Checked = True Then


                ' Value is a Decimal; the DataRow converts it to the column's type on assignment,
                ' or throws if it can't.
                DtTeam.Rows(myIndex).Item("PlHome3DModel") = NumericUpDown_Kit_Model.Value
                DtTeam.Rows(myIndex).Item("PlHomeCollar") = NumericUpDown_Collar.Value
                DtTeam.Rows(myIndex).Item("PlHomeFlag") = CheckBox_Kit_Flag.Checked
                ' A combo box with no selected item gives -1, and that -1 is stored as is.
                DtTeam.Rows(myIndex).Item("PlHomeBackNameLoc") = ComboBox_Backname_Pos.SelectedIndex
                DtTeam.Rows(myIndex).Item("PlHomeNameShape") = ComboBox_NameShape.SelectedIndex
                DtTeam.Rows(myIndex).Item("PlHomeShortNumPos") = ComboBox_Short_Num_Pos.SelectedIndex
                DtTeam.Rows(myIndex).Item("PlHomeFrontNumPos") = ComboBox_Front_Num_Pos.SelectedIndex
                DtTeam.Rows(myIndex).Item("PlHomeSleeve") = ComboBox_Sleeves_Badges.SelectedIndex

                ' The numbered spinners map to fixed field suffixes (119 to Back_Num_Pos_LR, 120
                ' to Back_Num_Size, 116 to Front_Num_Size, and so on). All four branches repeat
                ' the same mapping, so a change to one must be made to the others.
                DtTeam.Rows(myIndex).Item("PlHomeBack_Num_Pos_LR") = NumericUpDown119.Value
                DtTeam.Rows(myIndex).Item("PlHomeBack_Num_Size") = NumericUpDown120.Value
                DtTeam.Rows(myIndex).Item("PlHomeFront_Num_Size") = NumericUpDown116.Value
                DtTeam.Rows(myIndex).Item("PlHomeFront_Num_Pos_UD") = NumericUpDown117.Value
                DtTeam.Rows(myIndex).Item("PlHomeFront_Num_Pos_LR") = NumericUpDown118.Value
                DtTeam.Rows(myIndex).Item("PlHomeShort_Num_Size") = NumericUpDown113.Value
                DtTeam.Rows(myIndex).Item("PlHomeShort_Num_Pos_LR") = NumericUpDown111.Value
                DtTeam.Rows(myIndex).Item("PlHomeShort_Num_Pos_UD") = NumericUpDown112.Value
                DtTeam.Rows(myIndex).Item("PlHome_Font_Pos") = NumericUpDown114.Value
                DtTeam.Rows(myIndex).Item("PlHome_Font_Size") = NumericUpDown115.Value

                DtTeam.Rows(myIndex).Item("PlHome_Tecfit") = ComboBox_Kit_Type.SelectedIndex
                DtTeam.Rows(myIndex).Item("PlHome_Icon_Form") = NumericUpDown_Icon_Form.Value
                ' Badge spinners 184, 185, 183 and 186 map to long-left, short-left, long-right
                ' and short-right in that order, in every branch.
                DtTeam.Rows(myIndex).Item("PlHome_Long_Sleeve_Badge_Left_Pos") = NumericUpDown184.Value
                DtTeam.Rows(myIndex).Item("PlHome_Short_Sleeve_Badge_Left_Pos") = NumericUpDown185.Value
                DtTeam.Rows(myIndex).Item("PlHome_Long_Sleeve_Badge_Right_Pos") = NumericUpDown183.Value
                DtTeam.Rows(myIndex).Item("PlHome_Short_Sleeve_Badge_Right_Pos") = NumericUpDown186.Value

                ' The two location combos decide the pair of columns. Both "N/A" writes 255 to
                ' both. Only dt0f set writes flag 1 with dt0f's index. Only kit_loc set writes
                ' flag 0 with kit_loc's index. For example, dt0f "N/A" with kit_loc at index 3
                ' gives ActivPlHome 0 and PlHomeLoc 3. When both are set, no branch matches and
                ' both columns keep their previous values.
                If ComboBox_dt0f_LOC.Text = "N/A" And ComboBox_kit_loc.Text = "N/A" Then
                    DtTeam.Rows(myIndex).Item("ActivPlHome") = 255
                    DtTeam.Rows(myIndex).Item("PlHomeLoc") = 255
                ElseIf ComboBox_dt0f_LOC.Text <> "N/A" And ComboBox_kit_loc.Text = "N/A" Then
                    DtTeam.Rows(myIndex).Item("ActivPlHome") = 1
                    DtTeam.Rows(myIndex).Item("PlHomeLoc") = ComboBox_dt0f_LOC.SelectedIndex
                ElseIf ComboBox_dt0f_LOC.Text = "N/A" And ComboBox_kit_loc.Text <> "N/A" Then
                    DtTeam.Rows(myIndex).Item("ActivPlHome") = 0
                    DtTeam.Rows(myIndex).Item("PlHomeLoc") = ComboBox_kit_loc.SelectedIndex
                End If


            ElseIf RdioBtnKitAway.Checked = True Then

                ' Same writes as the home branch, with the PlAway prefix and the identical
                ' spinner-to-suffix mapping.
                DtTeam.Rows(myIndex).Item("PlAway3DModel") = NumericUpDown_Kit_Model.Value
                DtTeam.Rows(myIndex).Item("PlAwayCollar") = NumericUpDown_Collar.Value
                DtTeam.Rows(myIndex).Item("PlAwayFlag") = CheckBox_Kit_Flag.Checked
                DtTeam.Rows(myIndex).Item("PlAwayBackNameLoc") = ComboBox_Backname_Pos.SelectedIndex
                DtTeam.Rows(myIndex).Item("PlAwayNameShape") = ComboBox_NameShape.SelectedIndex
                DtTeam.Rows(myIndex).Item("PlAwayShortNumPos") = ComboBox_Short_Num_Pos.SelectedIndex
                DtTeam.Rows(myIndex).Item("PlAwayFrontNumPos") = ComboBox_Front_Num_Pos.SelectedIndex
                DtTeam.Rows(myIndex).Item("PlAwaySleeve") = ComboBox_Sleeves_Badges.SelectedIndex

                DtTeam.Rows(myIndex).Item("PlAwayBack_Num_Pos_LR") = NumericUpDown119.Value
                DtTeam.Rows(myIndex).Item("PlAwayBack_Num_Size") = NumericUpDown120.Value
                DtTeam.Rows(myIndex).Item("PlAwayFront_Num_Size") = NumericUpDown116.Value
                DtTeam.Rows(myIndex).Item("PlAwayFront_Num_Pos_UD") = NumericUpDown117.Value
                DtTeam.Rows(myIndex).Item("PlAwayFront_Num_Pos_LR") = NumericUpDown118.Value
                DtTeam.Rows(myIndex).Item("PlAwayShort_Num_Size") = NumericUpDown113.Value
                DtTeam.Rows(myIndex).Item("PlAwayShort_Num_Pos_LR") = NumericUpDown111.Value
                DtTeam.Rows(myIndex).Item("PlAwayShort_Num_Pos_UD") = NumericUpDown112.Value
                DtTeam.Rows(myIndex).Item("PlAway_Font_Pos") = NumericUpDown114.Value
                DtTeam.Rows(myIndex).Item("PlAway_Font_Size") = NumericUpDown115.Value

                DtTeam.Rows(myIndex).Item("PlAway_Tecfit") = ComboBox_Kit_Type.SelectedIndex
                DtTeam.Rows(myIndex).Item("PlAway_Icon_Form") = NumericUpDown_Icon_Form.Value
                DtTeam.Rows(myIndex).Item("PlAway_Long_Sleeve_Badge_Left_Pos") = NumericUpDown184.Value
                DtTeam.Rows(myIndex).Item("PlAway_Short_Sleeve_Badge_Left_Pos") = NumericUpDown185.Value
                DtTeam.Rows(myIndex).Item("PlAway_Long_Sleeve_Badge_Right_Pos") = NumericUpDown183.Value
                DtTeam.Rows(myIndex).Item("PlAway_Short_Sleeve_Badge_Right_Pos") = NumericUpDown186.Value

                ' Same three-way location rule as the home kit, applied to ActivPlAway and
                ' PlAwayLoc.
                If ComboBox_dt0f_LOC.Text = "N/A" And ComboBox_kit_loc.Text = "N/A" Then
                    DtTeam.Rows(myIndex).Item("ActivPlAway") = 255
                    DtTeam.Rows(myIndex).Item("PlAwayLoc") = 255
                ElseIf ComboBox_dt0f_LOC.Text <> "N/A" And ComboBox_kit_loc.Text = "N/A" Then
                    DtTeam.Rows(myIndex).Item("ActivPlAway") = 1
                    DtTeam.Rows(myIndex).Item("PlAwayLoc") = ComboBox_dt0f_LOC.SelectedIndex
                ElseIf ComboBox_dt0f_LOC.Text = "N/A" And ComboBox_kit_loc.Text <> "N/A" Then
                    DtTeam.Rows(myIndex).Item("ActivPlAway") = 0
                    DtTeam.Rows(myIndex).Item("PlAwayLoc") = ComboBox_kit_loc.SelectedIndex
                End If

            ElseIf RdioBtnKitGKHome.Checked = True Then

                ' Goalkeeper home kit: same controls and mapping, written under the GKHome prefix.
                DtTeam.Rows(myIndex).Item("GKHome3DModel") = NumericUpDown_Kit_Model.Value
                DtTeam.Rows(myIndex).Item("GKHomeCollar") = NumericUpDown_Collar.Value
                DtTeam.Rows(myIndex).Item("GKHomeFlag") = CheckBox_Kit_Flag.Checked
                DtTeam.Rows(myIndex).Item("GKHomeBackNameLoc") = ComboBox_Backname_Pos.SelectedIndex
                DtTeam.Rows(myIndex).Item("GKHomeNameShape") = ComboBox_NameShape.SelectedIndex
                DtTeam.Rows(myIndex).Item("GKHomeShortNumPos") = ComboBox_Short_Num_Pos.SelectedIndex
                DtTeam.Rows(myIndex).Item("GKHomeFrontNumPos") = ComboBox_Front_Num_Pos.SelectedIndex
                DtTeam.Rows(myIndex).Item("GKHomeSleeve") = ComboBox_Sleeves_Badges.SelectedIndex

                DtTeam.Rows(myIndex).Item("GKHomeBack_Num_Pos_LR") = NumericUpDown119.Value
                DtTeam.Rows(myIndex).Item("GKHomeBack_Num_Size") = NumericUpDown120.Value
                DtTeam.Rows(myIndex).Item("GKHomeFront_Num_Size") = NumericUpDown116.Value
                DtTeam.Rows(myIndex).Item("GKHomeFront_Num_Pos_UD") = NumericUpDown117.Value
                DtTeam.Rows(myIndex).Item("GKHomeFront_Num_Pos_LR") = NumericUpDown118.Value
                DtTeam.Rows(myIndex).Item("GKHomeShort_Num_Size") = NumericUpDown113.Value
                DtTeam.Rows(myIndex).Item("GKHomeShort_Num_Pos_LR") = NumericUpDown111.Value
                DtTeam.Rows(myIndex).Item("GKHomeShort_Num_Pos_UD") = NumericUpDown112.Value
                DtTeam.Rows(myIndex).Item("GKHome_Font_Pos") = NumericUpDown114.Value
                DtTeam.Rows(myIndex).Item("GKHome_Font_Size") = NumericUpDown115.Value

                DtTeam.Rows(myIndex).Item("GKHome_Tecfit") = ComboBox_Kit_Type.SelectedIndex
                DtTeam.Rows(myIndex).Item("GKHome_Icon_Form") = NumericUpDown_Icon_Form.Value
                DtTeam.Rows(myIndex).Item("GKHome_Long_Sleeve_Badge_Left_Pos") = NumericUpDown184.Value
                DtTeam.Rows(myIndex).Item("GKHome_Short_Sleeve_Badge_Left_Pos") = NumericUpDown185.Value
                DtTeam.Rows(myIndex).Item("GKHome_Long_Sleeve_Badge_Right_Pos") = NumericUpDown183.Value
                DtTeam.Rows(myIndex).Item("GKHome_Short_Sleeve_Badge_Right_Pos") = NumericUpDown186.Value

                ' Same location rule, applied to ActivGKHome and GKHomeLoc.
                If ComboBox_dt0f_LOC.Text = "N/A" And ComboBox_kit_loc.Text = "N/A" Then
                    DtTeam.Rows(myIndex).Item("ActivGKHome") = 255
                    DtTeam.Rows(myIndex).Item("GKHomeLoc") = 255
                ElseIf ComboBox_dt0f_LOC.Text <> "N/A" And ComboBox_kit_loc.Text = "N/A" Then
                    DtTeam.Rows(myIndex).Item("ActivGKHome") = 1
                    DtTeam.Rows(myIndex).Item("GKHomeLoc") = ComboBox_dt0f_LOC.SelectedIndex
                ElseIf ComboBox_dt0f_LOC.Text = "N/A" And ComboBox_kit_loc.Text <> "N/A" Then
                    DtTeam.Rows(myIndex).Item("ActivGKHome") = 0
                    DtTeam.Rows(myIndex).Item("GKHomeLoc") = ComboBox_kit_loc.SelectedIndex
                End If

            ElseIf RdioBtnKitGKAway.Checked = True Then

                ' Goalkeeper away kit: same controls and mapping, written under the GKAway prefix.
                DtTeam.Rows(myIndex).Item("GKAway3DModel") = NumericUpDown_Kit_Model.Value
                DtTeam.Rows(myIndex).Item("GKAwayCollar") = NumericUpDown_Collar.Value
                DtTeam.Rows(myIndex).Item("GKAwayFlag") = CheckBox_Kit_Flag.Checked
                DtTeam.Rows(myIndex).Item("GKAwayBackNameLoc") = ComboBox_Backname_Pos.SelectedIndex
                DtTeam.Rows(myIndex).Item("GKAwayNameShape") = ComboBox_NameShape.SelectedIndex
                DtTeam.Rows(myIndex).Item("GKAwayShortNumPos") = ComboBox_Short_Num_Pos.SelectedIndex
                DtTeam.Rows(myIndex).Item("GKAwayFrontNumPos") = ComboBox_Front_Num_Pos.SelectedIndex
                DtTeam.Rows(myIndex).Item("GKAwaySleeve") = ComboBox_Sleeves_Badges.SelectedIndex

                DtTeam.Rows(myIndex).Item("GKAwayBack_Num_Pos_LR") = NumericUpDown119.Value
                DtTeam.Rows(myIndex).Item("GKAwayBack_Num_Size") = NumericUpDown120.Value
                DtTeam.Rows(myIndex).Item("GKAwayFront_Num_Size") = NumericUpDown116.Value
                DtTeam.Rows(myIndex).Item("GKAwayFront_Num_Pos_UD") = NumericUpDown117.Value
                DtTeam.Rows(myIndex).Item("GKAwayFront_Num_Pos_LR") = NumericUpDown118.Value
                DtTeam.Rows(myIndex).Item("GKAwayShort_Num_Size") = NumericUpDown113.Value
                DtTeam.Rows(myIndex).Item("GKAwayShort_Num_Pos_LR") = NumericUpDown111.Value
                DtTeam.Rows(myIndex).Item("GKAwayShort_Num_Pos_UD") = NumericUpDown112.Value
                DtTeam.Rows(myIndex).Item("GKAway_Font_Pos") = NumericUpDown114.Value
                DtTeam.Rows(myIndex).Item("GKAway_Font_Size") = NumericUpDown115.Value

                DtTeam.Rows(myIndex).Item("GKAway_Tecfit") = ComboBox_Kit_Type.SelectedIndex
                DtTeam.Rows(myIndex).Item("GKAway_Icon_Form") = NumericUpDown_Icon_Form.Value
                DtTeam.Rows(myIndex).Item("GKAway_Long_Sleeve_Badge_Left_Pos") = NumericUpDown184.Value
                DtTeam.Rows(myIndex).Item("GKAway_Short_Sleeve_Badge_Left_Pos") = NumericUpDown185.Value
                DtTeam.Rows(myIndex).Item("GKAway_Long_Sleeve_Badge_Right_Pos") = NumericUpDown183.Value
                DtTeam.Rows(myIndex).Item("GKAway_Short_Sleeve_Badge_Right_Pos") = NumericUpDown186.Value

                ' Same location rule, applied to ActivGKAway and GKAwayLoc.
                If ComboBox_dt0f_LOC.Text = "N/A" And ComboBox_kit_loc.Text = "N/A" Then
                    DtTeam.Rows(myIndex).Item("ActivGKAway") = 255
                    DtTeam.Rows(myIndex).Item("GKAwayLoc") = 255
                ElseIf ComboBox_dt0f_LOC.Text <> "N/A" And ComboBox_kit_loc.Text = "N/A" Then
                    DtTeam.Rows(myIndex).Item("ActivGKAway") = 1
                    DtTeam.Rows(myIndex).Item("GKAwayLoc") = ComboBox_dt0f_LOC.SelectedIndex
                ElseIf ComboBox_dt0f_LOC.Text = "N/A" And ComboBox_kit_loc.Text <> "N/A" Then
                    DtTeam.Rows(myIndex).Item("ActivGKAway") = 0
                    DtTeam.Rows(myIndex).Item("GKAwayLoc") = ComboBox_kit_loc.SelectedIndex
                End If

            End If
        End If
 
End Sub

#End Region

#End Region


  ''' <summary>
  ''' Live search runs only when none of the four search toggles is checked. Every checked-mode
  ''' branch is empty, including the one reached when Case-sensitive alone is checked, so in those
  ''' modes searching waits for Enter in the KeyUp handler.
  ''' </summary>
  Private Sub ToolStripTextRecherche_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripTextRecherche.TextChanged
        Dim origine As Integer
        If ToolStripButtonSearchExact.Checked = True Then

        ElseIf ToolStripButtonSearchContains.Checked = True Then

        ElseIf ToolStripButtonSearchStartWith.Checked = True Then

        ElseIf ToolStripButtonCaseSensitive.Checked = True Then

        Else

            ' FindString returns the index of the first ListPlayer item that starts with the text,
            ' ignoring case, or -1 when none does.
            origine = ListPlayer.FindString(ToolStripTextRecherche.Text)


            If origine <> -1 Then

                ' Moves the selection to the first matching player as the user types.
                ListPlayer.SelectedIndex = origine

            Else
                MessageBox.Show("Aucun joueur ne correspond à la recherche !")

                ' Clearing the text raises TextChanged again, so this handler re-enters once with
                ' an empty string after the message is closed.
                ToolStripTextRecherche.Clear()
            End If

        End If

    End Sub


    'Définir le mode de comparaison
    '========================================> Exact
    Private Sub ToolStripButtonSearchExact_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonSearchExact.CheckedChanged
        ' Checking this toggle unchecks the other two. Their handlers act only when Checked
        ' becomes True, so the unchecking does not cascade. The Case-sensitive toggle is
        ' independent of these three.
        If ToolStripButtonSearchExact.Checked = True Then
            ToolStripButtonSearchContains.Checked = False
            ToolStripButtonSearchStartWith.Checked = False
        End If
    End Sub

    '========================================> Contient
    Private Sub ToolStripButtonSearchContains_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonSearchContains.CheckedChanged
        ' Same exclusivity rule as the Exact toggle, from the Contains side.
        If ToolStripButtonSearchContains.Checked = True Then
            ToolStripButtonSearchExact.Checked = False
            ToolStripButtonSearchStartWith.Checked = False
        End If
    End Sub

    '========================================> Commence par...
    Private Sub ToolStripButtonSearchStartWith_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonSearchStartWith.CheckedChanged
        ' Same exclusivity rule, from the Starts-with side.
        If ToolStripButtonSearchStartWith.Checked = True Then
            ToolStripButtonSearchExact.Checked = False
            ToolStripButtonSearchContains.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Effectuer la recherche
    ''' </summary>
    Private Sub ToolStripTextRecherche_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ToolStripTextRecherche.KeyUp

        '====================================================================================================
        'Touche ENTREE
        '====================================================================================================
        If e.KeyCode = Keys.Enter Then
            '----------------------------------------------------------------------------------------------------
            Dim collection As DataView

            'vérifier la... casse
            Dim bol01 As Boolean = True
            ' bol02 (False) and bol01 (True) are compared with the Case-sensitive toggle.
            ' Unchecked takes the case-insensitive branch and checked takes the case-sensitive
            ' one, so exactly one branch runs on Enter.
            Dim bol02 As Boolean = False
            '----------------------------------------------------------------------------------------------------
            '-> CASSE INSENSIBLE
            If bol02 = ToolStripButtonCaseSensitive.Checked Then


                ' A new tableSearch is built on each search, so earlier results are dropped. Index
                ' is Int16, so every stored index must lie within -32768 to 32767 or the
                ' assignment throws.
                tableSearch = New DataTable
                tableSearch.Columns.Add("Nom", GetType(String))
                tableSearch.Columns.Add("Index", GetType(Int16))
                '----------------------------------------------------------------------------------------------------
                '-> Exact
                If ToolStripButtonSearchExact.Checked = True And ToolStripButtonSearchContains.Checked = False And ToolStripButtonSearchStartWith.Checked = False Then

                    ' This is set before matching in every mode. It throws if ComboBox1 has fewer
                    ' than 12 items.
                    ComboBox1.SelectedIndex = 11


                    ' The count is read once, and rows are visited in the view's current order.
                    Dim nbra As Integer = vuetriee.Count
                    Dim saisie As String = ToolStripTextRecherche.Text
                    Dim str As String = ""
                    Dim x As Integer
                    Dim y As Integer
                    For x = 0 To nbra - 1

                        str = vuetriee(x)("Nom")
                        ' The row's Index value is kept next to the name, because ListPlayer holds
                        ' only the name text. tableSearch is where a result can be mapped back to
                        ' its source row.
                        y = vuetriee(x)("Index")

                        ' Whole-name match ignoring case: "ronaldo" matches "Ronaldo", but
                        ' "ronald" does not.
                        If String.Equals(saisie, str, StringComparison.InvariantCultureIgnoreCase) Then


                            ' Matches are appended. This method never clears ListPlayer itself.
                            ListPlayer.Items.Add(str)

                            ' row is a class-level field reused for each match. NewRow gives it
                            ' tableSearch's two columns, and Rows.Add attaches it.
                            row = tableSearch.NewRow
                            row("Nom") = str
                            row("Index") = y

                            tableSearch.Rows.Add(row)
                        End If
                    Next
                    '----------------------------------------------------------------------------------------------------
                    '-> Contient
                ElseIf ToolStripButtonSearchExact.Checked = False And ToolStripButtonSearchContains.Checked = True And ToolStripButtonSearchStartWith.Checked = False Then


                    ComboBox1.SelectedIndex = 11

                    ' DataView is a reference type, so collection and vuetriee are the same view,
                    ' and index zz reads the same row through either name.
                    collection = vuetriee
                    Dim nbra2 As Integer = collection.Count
                    Dim saisie2 As String = ToolStripTextRecherche.Text
                    Dim str2 As String = ""
                    Dim zz As Integer
                    Dim yy As Integer
                    For zz = 0 To nbra2 - 1

                        str2 = collection(zz)("Nom")
                        yy = vuetriee(zz)("Index")

                        ' IndexOf returns the match position, or -1 when the text is absent. For
                        ' example, "ALD" is found in "Ronaldo" at 3. Empty search text returns 0,
                        ' so every name matches.
                        If str2.IndexOf(saisie2, StringComparison.InvariantCultureIgnoreCase) >= 0 Then


                            ListPlayer.Items.Add(str2)

                            row = tableSearch.NewRow
                            row("Nom") = str2
                            row("Index") = yy

                            tableSearch.Rows.Add(row)


                        End If

                    Next

                    '----------------------------------------------------------------------------------------------------
                    '-> Commence par...
                ElseIf ToolStripButtonSearchExact.Checked = False And ToolStripButtonSearchContains.Checked = False And ToolStripButtonSearchStartWith.Checked = True Then


                    ComboBox1.SelectedIndex = 11

                    Dim nbra2 As Integer = vuetriee.Count
                    Dim saisie2 As String = ToolStripTextRecherche.Text
                    Dim str2 As String = ""
                    Dim zz As Integer
                    Dim yy As Integer
                    For zz = 0 To nbra2 - 1

                        str2 = vuetriee(zz)("Nom")
                        yy = vuetriee(zz)("Index")

                        ' Prefix match ignoring case: "ron" matches "Ronaldo". An empty string
                        ' matches every name.
                        If str2.StartsWith(saisie2, StringComparison.InvariantCultureIgnoreCase) Then
                            ListPlayer.Items.Add(str2)

                            row = tableSearch.NewRow
                            row("Nom") = str2
                            row("Index") = yy

                            tableSearch.Rows.Add(row)
                        End If
                    Next

                End If

                ' The count is ListPlayer's whole item count after the loop, so it includes any
                ' items that were in the list before this search.
                LabelNumberPlayers.Text = ListPlayer.Items.Count & " players_OF2011 found "
                '----------------------------------------------------------------------------------------------------


                'On sélectionne le premier résultat de recherche
                Try
                    ' With an empty list, setting index 0 throws ArgumentOutOfRangeException. The
                    ' empty Catch swallows it, so a search with no results just leaves nothing
                    ' selected.
                    ListPlayer.SelectedIndex = 0
                Catch ex As Exception

                End Try
                '----------------------------------------------------------------------------------------------------
                '-> CASSE SENSIBLE
            ElseIf ToolStripButtonCaseSensitive.Checked = bol01 Then
                '----------------------------------------------------------------------------------------------------
                tableSearch = New DataTable
                ' Same fresh two-column result table as in the case-insensitive branch.
                tableSearch.Columns.Add("Nom", GetType(String))
                tableSearch.Columns.Add("Index", GetType(Int16))
                '----------------------------------------------------------------------------------------------------
                '-> Exact
                If ToolStripButtonSearchExact.Checked = True And ToolStripButtonSearchContains.Checked = False And ToolStripButtonSearchStartWith.Checked = False Then
                    '----------------------------------------------------------------------------------------------------

                    ComboBox1.SelectedIndex = 11

                    '----------------------------------------------------------------------------------------------------
                    Dim nbra As Integer = vuetriee.Count
                    Dim saisie As String = ToolStripTextRecherche.Text
                    Dim str As String = ""
                    Dim x As Integer
                    Dim y As Integer
                    For x = 0 To nbra - 1

                        str = vuetriee(x)("Nom")
                        y = vuetriee(x)("Index")

                        ' String.Equals without a comparison argument is ordinal and
                        ' case-sensitive, so "ronaldo" no longer matches "Ronaldo".
                        If String.Equals(saisie, str) Then


                            ListPlayer.Items.Add(str)

                            row = tableSearch.NewRow
                            row("Nom") = str
                            row("Index") = y

                            tableSearch.Rows.Add(row)
                        End If
                    Next

                    '----------------------------------------------------------------------------------------------------
                    '-> Contient
                ElseIf ToolStripButtonSearchExact.Checked = False And ToolStripButtonSearchContains.Checked = True And ToolStripButtonSearchStartWith.Checked = False Then
                    '----------------------------------------------------------------------------------------------------

                    ComboBox1.SelectedIndex = 11

                    '----------------------------------------------------------------------------------------------------
                    Dim nbra2 As Integer = vuetriee.Count
                    Dim saisie2 As String = ToolStripTextRecherche.Text
                    Dim str2 As String = ""
                    Dim zz As Integer
                    Dim yy As Integer
                    For zz = 0 To nbra2 - 1

                        str2 = vuetriee(zz)("Nom")
                        yy = vuetriee(zz)("Index")

                        ' Contains is ordinal and case-sensitive: "ald" matches "Ronaldo" but
                        ' "ALD" does not. Empty text still matches every name.
                        If str2.Contains(saisie2) Then


                            ListPlayer.Items.Add(str2)

                            row = tableSearch.NewRow
                            row("Nom") = str2
                            row("Index") = yy

                            tableSearch.Rows.Add(row)
                        End If

                    Next
                    '----------------------------------------------------------------------------------------------------
                    '-> Commence par...
                ElseIf ToolStripButtonSearchExact.Checked = False And ToolStripButtonSearchContains.Checked = False And ToolStripButtonSearchStartWith.Checked = True Then
                    '----------------------------------------------------------------------------------------------------

                    ComboBox1.SelectedIndex = 11

                    '----------------------------------------------------------------------------------------------------
                    Dim nbra2 As Integer = vuetriee.Count
                    Dim saisie2 As String = ToolStripTextRecherche.Text
                    Dim str2 As String = ""
                    Dim zz As Integer
                    Dim yy As Integer
                    For zz = 0 To nbra2 - 1

                        str2 = vuetriee(zz)("Nom")
                        yy = vuetriee(zz)("Index")

                        ' This comparison is culture-aware but case-sensitive, unlike the ordinal
                        ' Equals and Contains used by the other two case-sensitive modes. It can
                        ' therefore treat some character sequences as equal where they would not
                        ' be.
                        If str2.StartsWith(saisie2, StringComparison.InvariantCulture) Then


                            ListPlayer.Items.Add(str2)

                            row = tableSearch.NewRow
                            row("Nom") = str2
                            row("Index") = yy

                            tableSearch.Rows.Add(row)
                        End If
                    Next

                End If

                ' Counts every item in ListPlayer, as in the case-insensitive branch.
                LabelNumberPlayers.Text = ListPlayer.Items.Count & " players_OF2011 found "
                '----------------------------------------------------------------------------------------------------


                'On sélectionne le premier résultat de recherche
                Try
                    ' An empty result list makes this throw; the empty Catch below ignores it.
                    ListPlayer.SelectedIndex = 0
                Catch ex As Exception

                End Try
                '----------------------------------------------------------------------------------------------------
            End If
        End If

    End Sub


    ''' <summary>
    ''' When any of the three modes is active, clicking the box selects all its text, so the next
    ''' keystroke replaces the previous query. With no mode checked, the click leaves the selection
    ''' unchanged.
    ''' </summary>
    Private Sub ToolStripTextRecherche_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripTextRecherche.Click
        If ToolStripButtonSearchExact.Checked = True Then
            ToolStripTextRecherche.Select(0, ToolStripTextRecherche.Text.Length)
        ElseIf ToolStripButtonSearchContains.Checked = True Then
            ToolStripTextRecherche.Select(0, ToolStripTextRecherche.Text.Length)
        ElseIf ToolStripButtonSearchStartWith.Checked = True Then
            ToolStripTextRecherche.Select(0, ToolStripTextRecherche.Text.Length)
        End If
    End Sub
    ''' <summary>
    ''' Bands are 95–99 red, 90–94 orange, 80–89 yellow and 75–79 green-yellow. Everything else,
    ''' including 100 and above and 74 or below, is white. For example, 92 colours both the spinner
    ''' and Label578 orange.
    ''' </summary>
    Private Sub NUDAttaque_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUDAttaque.ValueChanged
        ' Convert.ToInt32 on a Decimal rounds half to even, so a fractional 94.5 becomes 94 and
        ' lands in the orange band.
        Dim AT As Integer = Convert.ToInt32(NUDAttaque.Value)
        If AT > 94 And AT < 100 Then
            NUDAttaque.BackColor = Color.Red
            Label578.BackColor = Color.Red
        ElseIf AT < 95 And AT > 89 Then
            NUDAttaque.BackColor = Color.Orange
            Label578.BackColor = Color.Orange
        ElseIf AT < 90 And AT > 79 Then
            NUDAttaque.BackColor = Color.Yellow
            Label578.BackColor = Color.Yellow
        ElseIf AT < 80 And AT > 74 Then
            NUDAttaque.BackColor = Color.GreenYellow
            Label578.BackColor = Color.GreenYellow
        Else
            NUDAttaque.BackColor = Color.White
            Label578.BackColor = Color.White
        End If
        ' The radar is redrawn on every value change, after the colours are set.
        Afficher_Radar()

    End Sub
    ''' <summary>
    ''' Same bands as the attack handler, applied to the defence spinner and Label577. For example,
    ''' 100 falls outside every band and shows white.
    ''' </summary>
    Private Sub NUDDefense_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUDDefense.ValueChanged
        Dim DF As Integer = Convert.ToInt32(NUDDefense.Value)
        If DF < 100 And DF > 94 Then
            NUDDefense.BackColor = Color.Red
            Label577.BackColor = Color.Red
        ElseIf DF < 95 And DF > 89 Then
            NUDDefense.BackColor = Color.Orange
            Label577.BackColor = Color.Orange
        ElseIf DF < 90 And DF > 79 Then
            NUDDefense.BackColor = Color.Yellow
            Label577.BackColor = Color.Yellow
        ElseIf DF < 80 And DF > 74 Then
            NUDDefense.BackColor = Color.GreenYellow
            Label577.BackColor = Color.GreenYellow
        Else
            NUDDefense.BackColor = Color.White
            Label577.BackColor = Color.White
        End If
        ' Redrawn after the defence colours are set.
        Afficher_Radar()
    End Sub

    ''' <summary>
    ''' Same bands again for the balance spinner and Label576. For example, 76 shows green-yellow
    ''' and 74 white.
    ''' </summary>
    Private Sub NUDEqui_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUDEquilibre.ValueChanged
        Dim EQ As Integer = Convert.ToInt32(NUDEquilibre.Value)


        If EQ < 100 And EQ > 94 Then
            NUDEquilibre.BackColor = Color.Red
            Label576.BackColor = Color.Red
        ElseIf EQ < 95 And EQ > 89 Then
            NUDEquilibre.BackColor = Color.Orange
            Label576.BackColor = Color.Orange
        ElseIf EQ < 90 And EQ > 79 Then
            NUDEquilibre.BackColor = Color.Yellow
            Label576.BackColor = Color.Yellow
        ElseIf EQ < 80 And EQ > 74 Then
            NUDEquilibre.BackColor = Color.GreenYellow
            Label576.BackColor = Color.GreenYellow
        Else
            NUDEquilibre.BackColor = Color.White
            Label576.BackColor = Color.White
        End If
        ' Redrawn after the balance colours are set, as in the other two rating handlers.
        Afficher_Radar()
    End Sub

#Region " BADGES MANAGER "

#End Region

#End Region

End Class
