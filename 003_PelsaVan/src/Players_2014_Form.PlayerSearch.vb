' Edits and searches the player list held in Main_Form.Table_Players_2014 from the player editor
' form. The view-mode combo (ToolStripComboBox1) decides which source fills ToolStripListPlayer:
' the sorted view vue_triee, a formation table, one of two duplicate tables, or tableSearch. The
' save handlers turn the selected list position into a row number through that same source's
' "Index" column, then copy control values into that row. Each list fill must therefore keep list
' position i in step with row i of its source. The Enter-key search rebuilds tableSearch and
' switches the view to mode 11 to show it.
Imports PES2014
Imports PES2014.Pes_2014_Stadium
Imports PES2014.Pes_2014_Team
Imports PES2014.Pes_2014_Player
Imports System.Data.OleDb
Imports System.Data
Imports System.Linq
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms
Imports System.Math
Imports System.Environment
Imports Microsoft.Win32

Partial Public Class Players_2014_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies every skill spinner, the playing-style combo and each special-ability check box of
    ''' the editor into row SI of Table_Players_2014; SI is a row position in that table, not a list
    ''' position, and an out-of-range value makes the row lookup throw.
    ''' </summary>
    Private Sub Save_Skills(ByVal SI As Integer)
        Main_Form.Table_Players_2014.Rows(SI).Item("Attacking_Prowess") = NUD_Attacking_Prowess.Value
        Main_Form.Table_Players_2014.Rows(SI).Item("Ball_Control") = NUD_Ball_Control.Value
        Main_Form.Table_Players_2014.Rows(SI).Item("Dribbling") = NUD_Dribbling.Value
        Main_Form.Table_Players_2014.Rows(SI).Item("Low_Pass") = NUD_Low_Pass.Value
        Main_Form.Table_Players_2014.Rows(SI).Item("Lofted_Pass") = NUD_Lofted_Pass.Value
        Main_Form.Table_Players_2014.Rows(SI).Item("Finishing") = NUD_Finishing.Value
        Main_Form.Table_Players_2014.Rows(SI).Item("Place_Kicking") = NUD_Place_Kicking.Value
        Main_Form.Table_Players_2014.Rows(SI).Item("Controlled_Spin") = NUD_Controlled_Spin.Value
        Main_Form.Table_Players_2014.Rows(SI).Item("Header") = NUD_Header.Value
        Main_Form.Table_Players_2014.Rows(SI).Item("Defensive_Prowess") = NUD_Defensive_Prowess.Value
        Main_Form.Table_Players_2014.Rows(SI).Item("Ball_Winning") = NUD_Ball_Winning.Value
        Main_Form.Table_Players_2014.Rows(SI).Item("Kicking_Power") = NUD_Kicking_Power.Value
        Main_Form.Table_Players_2014.Rows(SI).Item("Speed") = NUD_Speed.Value
        Main_Form.Table_Players_2014.Rows(SI).Item("Explosive_Power") = NUD_Explosive_Power.Value
        Main_Form.Table_Players_2014.Rows(SI).Item("Body_Balance") = NUD_Body_Balance.Value
        Main_Form.Table_Players_2014.Rows(SI).Item("Jump") = NUD_Jump.Value
        Main_Form.Table_Players_2014.Rows(SI).Item("Goalkeeping") = NUD_Goalkeeping.Value
        Main_Form.Table_Players_2014.Rows(SI).Item("Saving") = NUD_Saving.Value
        Main_Form.Table_Players_2014.Rows(SI).Item("Tenacity") = NUD_Tenacity.Value
        Main_Form.Table_Players_2014.Rows(SI).Item("Stamina") = NUD_Stamina.Value
        Main_Form.Table_Players_2014.Rows(SI).Item("Form") = NUD_Form.Value
        Main_Form.Table_Players_2014.Rows(SI).Item("Injury_Resistance") = NUD_Injury_Resistance.Value
        Main_Form.Table_Players_2014.Rows(SI).Item("Weak_Foot_Usage") = NUD_Weak_Foot_Usage.Value
        Main_Form.Table_Players_2014.Rows(SI).Item("Weak_Foot_Accuracy") = NUD_Weak_Foot_Acc.Value
        ' The playing style is kept as the combo's position, not its text, so the combo's item
        ' order must match the stored codes; with nothing selected this writes -1.
        Main_Form.Table_Players_2014.Rows(SI).Item("Playing_Styles") = ComboBox_Playing_Styles.SelectedIndex
        ' From here on each ability column gets the check box's Boolean state, one column per box.
        Main_Form.Table_Players_2014.Rows(SI).Item("Trickster") = CheckEdit_Trickster.Checked
        Main_Form.Table_Players_2014.Rows(SI).Item("Mazing_Run") = CheckEdit_Mazing_Run.Checked
        Main_Form.Table_Players_2014.Rows(SI).Item("Speeding_Bullet") = CheckEdit_Speeding_Bullet.Checked
        Main_Form.Table_Players_2014.Rows(SI).Item("Incisive_Run") = CheckEdit_Incisive_Run.Checked
        Main_Form.Table_Players_2014.Rows(SI).Item("Long_Ball_Expert") = CheckEdit_Long_Ball_Expert.Checked
        Main_Form.Table_Players_2014.Rows(SI).Item("Early_Cross") = CheckEdit_Early_Cross.Checked
        Main_Form.Table_Players_2014.Rows(SI).Item("Long_Ranger") = CheckEdit_Long_Ranger.Checked
        Main_Form.Table_Players_2014.Rows(SI).Item("Scissors_Feint") = CheckEdit_Scissors_Feint.Checked
        Main_Form.Table_Players_2014.Rows(SI).Item("Flip_Flap") = CheckEdit_Flip_Flap.Checked
        Main_Form.Table_Players_2014.Rows(SI).Item("Marseille_Turn") = CheckEdit_Marseille_Turn.Checked
        Main_Form.Table_Players_2014.Rows(SI).Item("Sombrero") = CheckEdit_Sombrero.Checked
        Main_Form.Table_Players_2014.Rows(SI).Item("Precise_Touch") = CheckEdit_Precise_Touch.Checked
        Main_Form.Table_Players_2014.Rows(SI).Item("Long_Range_Drive") = CheckEdit_Long_Range_Drive.Checked
        Main_Form.Table_Players_2014.Rows(SI).Item("Knuckle_Shot") = CheckEdit_Knuckle_Shot.Checked
        Main_Form.Table_Players_2014.Rows(SI).Item("Acrobatic_Finishing") = CheckEdit_Acrobatic_Finishing.Checked
        Main_Form.Table_Players_2014.Rows(SI).Item("First_Time_Shot") = CheckEdit_First_Time_Shot.Checked
        Main_Form.Table_Players_2014.Rows(SI).Item("One_Touch_Pass") = CheckEdit_One_Touch_Pass.Checked
        Main_Form.Table_Players_2014.Rows(SI).Item("Weighted_Pass") = CheckEdit_Weighted_Pass.Checked
        Main_Form.Table_Players_2014.Rows(SI).Item("Pinpoint_Crossing") = CheckEdit_Pinpoint_Crossing.Checked
        Main_Form.Table_Players_2014.Rows(SI).Item("Outside_Curler") = CheckEdit_Outside_Curler.Checked
        Main_Form.Table_Players_2014.Rows(SI).Item("Low_Punt_Trajectory") = CheckEdit_Low_Punt_Trajectory.Checked
        Main_Form.Table_Players_2014.Rows(SI).Item("Long_Throw") = CheckEdit_Long_Throw.Checked
        Main_Form.Table_Players_2014.Rows(SI).Item("GK_Long_Throw") = CheckEdit_GK_Long_Throw.Checked
        Main_Form.Table_Players_2014.Rows(SI).Item("Man_Marking") = CheckEdit_Man_Marking.Checked
        Main_Form.Table_Players_2014.Rows(SI).Item("Track_Back") = CheckEdit_Track_Back.Checked
        Main_Form.Table_Players_2014.Rows(SI).Item("Captaincy") = CheckEdit_Captaincy.Checked
        Main_Form.Table_Players_2014.Rows(SI).Item("Super_Sub") = CheckEdit_Super_Sub.Checked
    End Sub

    ''' <summary>
    ''' Saves the appearance fields for the player selected in the list, then refreshes the list and
    ''' restores the selection. The list position must first be mapped to a Table_Players_2014 row
    ''' through the table that filled the list in the current view mode.
    ''' </summary>
    Private Sub BtnSave_Appearance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave_Appearance.Click

        Dim FI As Integer ' Index Select Box
        Dim LI As Integer ' ListPlayer_Index
        Dim SI As Integer ' Save Index
        ' FI is the view mode; it decides which table the list position LI refers to.
        FI = ToolStripComboBox1.SelectedIndex
        LI = ToolStripListPlayer.SelectedIndex
        Select Case FI
            ' In these modes the list is read as mirroring vue_triee row for row. For example, LI
            ' = 5 reads the "Index" of the sixth row of the view, say 1203, and row 1203 of
            ' Table_Players_2014 is saved.
            Case 0, 1, 2, 4, 5, 6, 7, 8, 12
                ' LI is -1 when nothing is selected, and then nothing is saved.
                If Not LI < 0 Then
                    SI = vue_triee.Item(LI).Item("Index")
                    Save_Appearance(SI)
                End If
            Case 3
                If Not LI < 0       'Formation
                    ' In formation mode, list positions index TableFormationListPlayer_2014, whose
                    ' "Index" column holds the player's row number.
                    SI = Main_Form.TableFormationListPlayer_2014.Rows(LI).Item("Index")
                    Save_Appearance(SI)
                End If
            Case 9
                If Not LI < 0       'Duplicate players
                    ' Mode 9 fills the list from tableDuplicate, so its rows line up with the list
                    ' positions.
                    SI = tableDuplicate.Rows(LI).Item("Index")
                    Save_Appearance(SI)
                End If
            Case 10
                If Not LI < 0       'Duplicate players
                    ' Mode 10 maps through tableDuplicate2 in the same way.
                    SI = tableDuplicate2.Rows(LI).Item("Index")
                    Save_Appearance(SI)
                End If
            Case 11 ' Recherche
                If Not LI < 0 Then
                    ' Search results were added to the list and to tableSearch in the same order
                    ' by the Enter-key search, so row LI of tableSearch is the selected name.
                    SI = tableSearch.Rows(LI).Item("Index")
                    Save_Appearance(SI)
                End If
        End Select


        ' AfficherListPlayer runs before the selection is set again, so the selection is applied
        ' to the list as it stands after that call.
        AfficherListPlayer()
        If ToolStripComboBox1.SelectedIndex = 1 Then ' Order Alpha
            ' DataView.Find looks up the value in the view's sort key and returns -1 when it is
            ' absent, which leaves the list with no selection. PlayerName and ListIndex are form
            ' fields set outside this handler.
            Dim x As Integer = vue_triee.Find(PlayerName)
            ToolStripListPlayer.SelectedIndex = x
        Else
            ToolStripListPlayer.SelectedIndex = ListIndex
        End If


        ' The status text reads the name from the saved row SI, and only when a player was
        ' selected.
        If Not LI < 0 Then ToolStripStatusLabel1.Text = Main_Form.Table_Players_2014.Rows(SI).Item("Name") & " Appearance save !"

    End Sub

    ''' <summary>
    ''' Writes the face mode and the skin and eye values from the appearance controls into row SI of
    ''' Table_Players_2014.
    ''' </summary>
    Private Sub Save_Appearance(ByVal SI As Integer)

        'Face mode
        Main_Form.Table_Players_2014.Rows(SI).Item("FaceMode") = ComboBox_Face_Mode.SelectedItem

        Select Case ComboBox_Face_Mode.SelectedIndex
            Case 0
            Case 1
            Case 2
            Case 3
        End Select


        'Hair Type
        Select Case ComboBoxHairMode.SelectedIndex
            Case 0
            Case 1
            Case 2
        End Select

        'face and skin 
        Main_Form.Table_Players_2014.Rows(SI).Item("SkinColor") = NUD_Skin_Color.Value
        ' The skin-type spinner feeds the "SkinTexture" column.
        Main_Form.Table_Players_2014.Rows(SI).Item("SkinTexture") = NUD_Skin_Type.Value
        Main_Form.Table_Players_2014.Rows(SI).Item("Wrinkles") = NUD_Wrinkles.Value
        ' Eye brightness is stored as "Eyes_Color1" and iris colour as "Eyes_Color2".
        Main_Form.Table_Players_2014.Rows(SI).Item("Eyes_Color1") = NUD_Eye_Brightness.Value
        Main_Form.Table_Players_2014.Rows(SI).Item("Eyes_Color2") = NUD_Iris_Color.Value


        '### F Appereance ####
        Dim BeardID As Integer
        BeardID = ComboBox_Beard_Type.SelectedIndex
        If Not BeardID = 0 Then
        End If


    End Sub



    ''' <summary>
    ''' Adjusts the search bar when the search mode changes. Only name search (0) uses the case and
    ''' match-mode toggles, so ID (1) and Index (2) disable all four buttons.
    ''' </summary>
    Private Sub ToolStripComboBox_Search_Mode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox_Search_Mode.SelectedIndexChanged
        ' Clearing the box raises TextChanged with empty text, so a live name search can run right
        ' after the mode changes.
        ToolStripTextRecherche.Clear()
        Select Case ToolStripComboBox_Search_Mode.SelectedIndex
            Case 0 ' Name
                ToolStripButtonCaseSensitive.Enabled = True
                ToolStripButtonSearchContains.Enabled = True
                ToolStripButtonSearchStartWith.Enabled = True
                ToolStripButtonSearchExact.Enabled = True
            Case 1 ' ID
                ToolStripButtonCaseSensitive.Enabled = False
                ToolStripButtonSearchContains.Enabled = False
                ToolStripButtonSearchStartWith.Enabled = False
                ToolStripButtonSearchExact.Enabled = False
            Case 2 ' Index
                ToolStripButtonCaseSensitive.Enabled = False
                ToolStripButtonSearchContains.Enabled = False
                ToolStripButtonSearchStartWith.Enabled = False
                ToolStripButtonSearchExact.Enabled = False
        End Select
    End Sub

    ''' <summary>
    ''' Live search while typing. It runs only when no match-mode or case toggle is checked; with
    ''' any of them checked, the search waits for Enter in the KeyUp handler.
    ''' </summary>
    Private Sub ToolStripTextRecherche_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripTextRecherche.TextChanged
        Dim index As Integer

        If ToolStripButtonSearchExact.Checked = True Then
        ElseIf ToolStripButtonSearchContains.Checked = True Then
        ElseIf ToolStripButtonSearchStartWith.Checked = True Then
        ElseIf ToolStripButtonCaseSensitive.Checked = True Then

        Else
            ' Only name mode has a live search; ID and Index are searched only on Enter.
            Select Case ToolStripComboBox_Search_Mode.SelectedIndex
                Case 0 ' Name

                    ' FindString returns the first list item whose text begins with the typed
                    ' text, ignoring case, or -1. For example, "ro" selects the first item
                    ' starting with "Ro".
                    index = ToolStripListPlayer.FindString(ToolStripTextRecherche.Text)
                    If Not index = -1 Then
                        ToolStripListPlayer.SelectedIndex = index
                    Else
                        ' On a miss the box is cleared, which raises TextChanged again with empty
                        ' text.
                        MessageBox.Show("No Player find !", "PEES Infos", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        ToolStripTextRecherche.Clear()

                    End If
            End Select

        End If

    End Sub

    ''' <summary>
    ''' Keeps Exact, Contains and StartWith mutually exclusive. Unchecking the other two raises
    ''' their CheckedChanged handlers, but those act only when their own button becomes checked, so
    ''' the calls do not loop.
    ''' </summary>
    Private Sub ToolStripButtonSearchExact_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonSearchExact.CheckedChanged
        If ToolStripButtonSearchExact.Checked = True Then
            ToolStripButtonSearchContains.Checked = False
            ToolStripButtonSearchStartWith.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' Same exclusion rule, applied when Contains is checked.
    ''' </summary>
    Private Sub ToolStripButtonSearchContains_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonSearchContains.CheckedChanged
        If ToolStripButtonSearchContains.Checked = True Then
            ToolStripButtonSearchExact.Checked = False
            ToolStripButtonSearchStartWith.Checked = False
        End If


    End Sub

    ''' <summary>
    ''' Same exclusion rule, applied when StartWith is checked.
    ''' </summary>
    Private Sub ToolStripButtonSearchStartWith_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonSearchStartWith.CheckedChanged
        If ToolStripButtonSearchStartWith.Checked = True Then
            ToolStripButtonSearchExact.Checked = False
            ToolStripButtonSearchContains.Checked = False
        End If


    End Sub

    ''' <summary>
    ''' Runs the search on Enter. In name mode it builds a new tableSearch and a matching list of
    ''' names, checked against every row of vue_triee with the selected match and case rules. In ID
    ''' and Index mode it selects the matching position in the current list.
    ''' </summary>
    Private Sub ToolStripTextRecherche_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ToolStripTextRecherche.KeyUp
        ' option_stricte is always True and serves only as the second Case label, so the sensitive
        ' branch handles Checked = True.
        Dim option_stricte As [Boolean] = True
        If e.KeyCode = Keys.Enter Then

            Select Case ToolStripComboBox_Search_Mode.SelectedIndex
                Case 0 ' Name

                    ' Unchecked CaseSensitive runs the case-insensitive block; the block under the
                    ' second label is the case-sensitive one.
                    Select Case ToolStripButtonCaseSensitive.Checked '### Insensitive ########################################           
                        Case False
                            Dim nom_joueur As String = ""
                            Dim recherche As String
                            Dim i, count, index As Integer


                            ' Code pour ajouter un Nouveau DataTable

                            tableSearch = New DataTable
                            ' tableSearch has two columns, the displayed name and the player's row
                            ' number in Table_Players_2014, which the save handler reads back by
                            ' list position.
                            tableSearch.Columns.Add("Name", Type.GetType("System.String"))
                            ' "Index" is an Int16 column, so stored row numbers must lie between
                            ' -32768 and 32767.
                            tableSearch.Columns.Add("Index", Type.GetType("System.Int16"))

                            ' Exactly one match mode must be checked for a branch to run. With
                            ' none checked, no branch runs, tableSearch stays empty and the list
                            ' is left as it was.
                            If ToolStripButtonSearchExact.Checked = True And ToolStripButtonSearchContains.Checked = False And ToolStripButtonSearchStartWith.Checked = False Then
                                ' Mode 11 lists the search results. Its SelectedIndexChanged case
                                ' runs only when the mode changes, so a search made in mode 11
                                ' clears the old results here before the matches are added.
                                ToolStripComboBox1.SelectedIndex = 11
                                ToolStripListPlayer.Items.Clear()
                                ' The search covers all of vue_triee, whatever view mode was
                                ' active before.
                                count = vue_triee.Count
                                recherche = ToolStripTextRecherche.Text
                                nom_joueur = ""

                                For i = 0 To count - 1
                                    nom_joueur = vue_triee.Item(i).Item("Name")
                                    index = vue_triee.Item(i).Item("Index")
                                    ' Whole-name comparison that ignores case under the invariant
                                    ' culture: "alan" matches "Alan" but not "Alana".
                                    If String.Equals(recherche, nom_joueur, StringComparison.InvariantCultureIgnoreCase) Then ' StringComparison.InvariantCultureIgnoreCase Case Insensitive Compare
                                        ' Each match goes to the list and to tableSearch in the
                                        ' same order, so list position i and tableSearch row i
                                        ' describe the same player.
                                        ToolStripListPlayer.Items.Add(nom_joueur)

                                        ' row is a form-level field reused for each new result
                                        ' row.
                                        row = tableSearch.NewRow
                                        row.Item("Name") = nom_joueur
                                        row.Item("Index") = index
                                        tableSearch.Rows.Add(row)
                                    End If
                                Next

                            ElseIf ToolStripButtonSearchExact.Checked = False And ToolStripButtonSearchContains.Checked = True And ToolStripButtonSearchStartWith.Checked = False Then
                                ' Mode 11 is selected before filling, and the list is cleared
                                ' explicitly for the reason noted in the exact-match branch.
                                ToolStripComboBox1.SelectedIndex = 11
                                ToolStripListPlayer.Items.Clear()
                                With vue_triee
                                    count = .Count
                                    recherche = ToolStripTextRecherche.Text
                                    nom_joueur = ""

                                    For i = 0 To count - 1
                                        nom_joueur = .Item(i).Item("Name")
                                        index = vue_triee.Item(i).Item("Index")

                                        ' IndexOf >= 0 with ignore-case is a case-insensitive
                                        ' "contains". For example, "al" over Alan, Neal and Bob
                                        ' finds Alan and Neal, which become list rows 0 and 1.
                                        If nom_joueur.IndexOf(recherche, StringComparison.InvariantCultureIgnoreCase) >= 0 Then
                                            ToolStripListPlayer.Items.Add(nom_joueur)

                                            row = tableSearch.NewRow
                                            row.Item("Name") = nom_joueur
                                            row.Item("Index") = index
                                            tableSearch.Rows.Add(row)
                                        End If
                                    Next

                                End With
                            ElseIf ToolStripButtonSearchExact.Checked = False And ToolStripButtonSearchContains.Checked = False And ToolStripButtonSearchStartWith.Checked = True Then
                                ToolStripComboBox1.SelectedIndex = 11
                                ToolStripListPlayer.Items.Clear()
                                count = vue_triee.Count
                                recherche = ToolStripTextRecherche.Text
                                nom_joueur = ""

                                For i = 0 To count - 1
                                    nom_joueur = vue_triee.Item(i).Item("Name")
                                    index = vue_triee.Item(i).Item("Index")

                                    ' Case-insensitive prefix test: with the same names, "al"
                                    ' finds only Alan.
                                    If nom_joueur.StartsWith(recherche, StringComparison.InvariantCultureIgnoreCase) Then
                                        ToolStripListPlayer.Items.Add(nom_joueur)

                                        row = tableSearch.NewRow
                                        row.Item("Name") = nom_joueur
                                        row.Item("Index") = index
                                        tableSearch.Rows.Add(row)
                                    End If
                                Next

                            End If
                            ' The count shown is the number of matches just added, or 0.
                            ToolStripStatusLabelNumberPlayers.Text = ToolStripListPlayer.Items.Count & " players found "

                            ' Setting position 0 on an empty list throws; the empty Catch turns
                            ' that into "no selection".
                            Try
                                ToolStripListPlayer.SelectedIndex = 0
                            Catch ex As Exception
                            End Try

                        ' Case-sensitive block: the same three match modes, with comparisons that
                        ' respect case.
                        Case option_stricte '### Sensitive #######################################################################
                            Dim nom_joueur As String = ""
                            Dim recherche As String
                            Dim i, count, index As Integer

                            ' Code pour ajouter un Nouveau DataTable

                            tableSearch = New DataTable
                            tableSearch.Columns.Add("Name", Type.GetType("System.String"))
                            tableSearch.Columns.Add("Index", Type.GetType("System.Int16"))

                            If ToolStripButtonSearchExact.Checked = True And ToolStripButtonSearchContains.Checked = False And ToolStripButtonSearchStartWith.Checked = False Then
                                ToolStripComboBox1.SelectedIndex = 11
                                ToolStripListPlayer.Items.Clear()
                                count = vue_triee.Count
                                recherche = ToolStripTextRecherche.Text
                                nom_joueur = ""

                                For i = 0 To count - 1
                                    nom_joueur = vue_triee.Item(i).Item("Name")
                                    index = vue_triee.Item(i).Item("Index")

                                    ' String.Equals without options is an ordinal comparison, so
                                    ' case and every character must be identical.
                                    If String.Equals(recherche, nom_joueur) Then
                                        ToolStripListPlayer.Items.Add(nom_joueur)

                                        row = tableSearch.NewRow
                                        row.Item("Name") = nom_joueur
                                        row.Item("Index") = index
                                        tableSearch.Rows.Add(row)
                                    End If
                                Next
                            ElseIf ToolStripButtonSearchExact.Checked = False And ToolStripButtonSearchContains.Checked = True And ToolStripButtonSearchStartWith.Checked = False Then
                                ToolStripComboBox1.SelectedIndex = 11
                                ToolStripListPlayer.Items.Clear()
                                count = vue_triee.Count
                                recherche = ToolStripTextRecherche.Text
                                nom_joueur = ""

                                For i = 0 To count - 1
                                    nom_joueur = vue_triee.Item(i).Item("Name")
                                    index = vue_triee.Item(i).Item("Index")

                                    ' String.Contains is ordinal and case-sensitive: "al" finds
                                    ' Neal but not Alan.
                                    If nom_joueur.Contains(recherche) Then
                                        ToolStripListPlayer.Items.Add(nom_joueur)

                                        row = tableSearch.NewRow
                                        row.Item("Name") = nom_joueur
                                        row.Item("Index") = index
                                        tableSearch.Rows.Add(row)
                                    End If
                                Next
                            ElseIf ToolStripButtonSearchExact.Checked = False And ToolStripButtonSearchContains.Checked = False And ToolStripButtonSearchStartWith.Checked = True Then
                                ToolStripComboBox1.SelectedIndex = 11
                                ToolStripListPlayer.Items.Clear()
                                count = vue_triee.Count
                                recherche = ToolStripTextRecherche.Text
                                nom_joueur = ""

                                For i = 0 To count - 1
                                    nom_joueur = vue_triee.Item(i).Item("Name")
                                    index = vue_triee.Item(i).Item("Index")

                                    ' The prefix test uses the invariant culture while keeping
                                    ' case, unlike the ordinal tests of the exact and contains
                                    ' branches above.
                                    If nom_joueur.StartsWith(recherche, StringComparison.InvariantCulture) Then
                                        ToolStripListPlayer.Items.Add(nom_joueur)

                                        row = tableSearch.NewRow
                                        row.Item("Name") = nom_joueur
                                        row.Item("Index") = index
                                        tableSearch.Rows.Add(row)
                                    End If
                                Next
                            End If
                            ToolStripStatusLabelNumberPlayers.Text = ToolStripListPlayer.Items.Count & " players found "

                            Try
                                ToolStripListPlayer.SelectedIndex = 0
                            Catch ex As Exception
                            End Try

                    End Select

                ' ID search does not rebuild the list. It selects the position of the matching
                ' vue_triee row, so the current list must be in vue_triee order.
                Case 1 ' ID

                    Dim nom_joueur As String = ""
                    Dim recherche As String
                    Dim i, count, index As Integer
                    Dim isFound As Boolean = False

                    With vue_triee
                        count = .Count
                        recherche = ToolStripTextRecherche.Text
                        nom_joueur = ""

                        For i = 0 To count - 1
                            ' The ID value is converted to a string so it can be compared with the
                            ' typed text.
                            nom_joueur = .Item(i).Item("ID")
                            index = .Item(i).Item("Index")

                            ' Every row is checked and each match sets the selection, so with
                            ' several equal IDs the last one stays selected.
                            If nom_joueur = recherche Then
                                ToolStripListPlayer.SelectedIndex = i
                                isFound = True
                            End If
                        Next
                        If isFound = False Then
                            MessageBox.Show("No Player find !", "PEES Infos", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            ToolStripTextRecherche.Clear()
                        End If
                    End With


                ' Index search works like ID search, but compares the "Index" column.
                Case 2 ' Index
                    Dim nom_joueur As String = ""
                    Dim recherche As String
                    Dim i, count As Integer
                    Dim isFound As Boolean = False

                    With vue_triee
                        count = .Count
                        recherche = ToolStripTextRecherche.Text
                        nom_joueur = ""

                        For i = 0 To count - 1
                            ' After conversion to text, "42" matches row number 42 while "042" or
                            ' " 42" do not.
                            nom_joueur = .Item(i).Item("Index")

                            If nom_joueur = recherche Then
                                ' The matched row's position in vue_triee is used as the list position.
                                ToolStripListPlayer.SelectedIndex = i
                                isFound = True
                            End If
                        Next
                        If isFound = False Then
                            MessageBox.Show("No Player find !", "PEES Infos", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            ToolStripTextRecherche.Clear()
                        End If
                    End With
            End Select

        End If
    End Sub

    ''' <summary>
    ''' When a match mode is checked, clicking the box selects all its text so the next typing
    ''' replaces the previous term.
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
    ''' Switches the list to another view mode. Modes that need a sub-choice enable
    ''' ToolStripComboSelec, refill it and pick a default entry. The other modes fill or clear the
    ''' list directly. The player count and the first selection are updated afterwards.
    ''' </summary>
    Private Sub ToolStripComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox1.SelectedIndexChanged
        Select Case ToolStripComboBox1.SelectedIndex
            Case 0 ' Trier par Index ou Base
                ToolStripComboSelec.Enabled = False
                ' Modes 0, 1 and 12 call their sort routine without clearing the list here first.
                TriJoueursParIndex()
                ToolStripStatusLabelNumberPlayers.Text = ToolStripListPlayer.Items.Count & " players found "
                ' Position 0 is selected only when the list has items, since setting it on an
                ' empty list would throw.
                If ToolStripListPlayer.Items.Count > 0 Then ToolStripListPlayer.SelectedIndex = 0

            Case 1 'Trier par ordre Alphabétique
                ToolStripComboSelec.Enabled = False
                TriJoueursParOrdreAlpha()
                ToolStripStatusLabelNumberPlayers.Text = ToolStripListPlayer.Items.Count & " players found "
                If ToolStripListPlayer.Items.Count > 0 Then ToolStripListPlayer.SelectedIndex = 0
            Case 2 'Trier par Nationnalité
                ToolStripComboSelec.Enabled = True
                ToolStripComboSelec.Items.Clear()
                AfficherNationalitesOF1()
                ' Nationality view opens on entry 18, so AfficherNationalitesOF1 must add at least
                ' 19 entries or this assignment throws.
                ToolStripComboSelec.SelectedIndex = 18
                ToolStripStatusLabelNumberPlayers.Text = ToolStripListPlayer.Items.Count & " players found "
            Case 3 'Trier par club
                ToolStripComboSelec.Enabled = True
                ToolStripComboSelec.Items.Clear()
                AfficherEquipesOF1()
                ' Club, position and capacity views start on the first entry of the refilled
                ' selector.
                ToolStripComboSelec.SelectedIndex = 0
                ToolStripStatusLabelNumberPlayers.Text = ToolStripListPlayer.Items.Count & " players found "
            Case 4 ' Trier par position
                ToolStripComboSelec.Enabled = True
                ToolStripComboSelec.Items.Clear()
                AfficherPositionComboSelec()
                ToolStripComboSelec.SelectedIndex = 0
                ToolStripStatusLabelNumberPlayers.Text = ToolStripListPlayer.Items.Count & " players found "
            Case 5 ' Joueurs sans club
                ToolStripComboSelec.Enabled = False
                ' Modes 5, 6, 9 and 10 clear the list themselves before their fill routine runs.
                ToolStripListPlayer.Items.Clear()
                TriJoueursSansClub()
                ToolStripStatusLabelNumberPlayers.Text = ToolStripListPlayer.Items.Count & " players found "
                If ToolStripListPlayer.Items.Count > 0 Then ToolStripListPlayer.SelectedIndex = 0
            Case 6 ' Joueurs sans club et selection
                ToolStripComboSelec.Enabled = False
                ToolStripListPlayer.Items.Clear()
                TriJoueursSansClubETselection()
                ToolStripStatusLabelNumberPlayers.Text = ToolStripListPlayer.Items.Count & " players found "
                If ToolStripListPlayer.Items.Count > 0 Then ToolStripListPlayer.SelectedIndex = 0
            Case 7 ' Capacites
                ToolStripComboSelec.Enabled = True
                ToolStripComboSelec.Items.Clear()
                AfficherCapacitesComboSelec()
                ToolStripComboSelec.SelectedIndex = 0
                ToolStripStatusLabelNumberPlayers.Text = ToolStripListPlayer.Items.Count & " players found "
            Case 8 ' Capacites Speciales
                ToolStripComboSelec.Enabled = True
                ToolStripComboSelec.Items.Clear()
                AfficherCapacitesSpecialesComboSelec()
                ToolStripComboSelec.SelectedIndex = 0
                ToolStripStatusLabelNumberPlayers.Text = ToolStripListPlayer.Items.Count & " players found "
            Case 9
                ToolStripComboSelec.Enabled = False
                ToolStripListPlayer.Items.Clear()
                TriJoueursDuplicate()
                ToolStripStatusLabelNumberPlayers.Text = ToolStripListPlayer.Items.Count & " players found "
                If ToolStripListPlayer.Items.Count > 0 Then ToolStripListPlayer.SelectedIndex = 0
            Case 10
                ToolStripComboSelec.Enabled = False
                ToolStripListPlayer.Items.Clear()
                TriJoueursDuplicate2()
                ToolStripStatusLabelNumberPlayers.Text = ToolStripListPlayer.Items.Count & " players found "
                If ToolStripListPlayer.Items.Count > 0 Then ToolStripListPlayer.SelectedIndex = 0

            ' Mode 11 only empties the list; the Enter-key search adds the results after selecting
            ' this mode.
            Case 11
                ToolStripComboSelec.Enabled = False
                ToolStripListPlayer.Items.Clear()
                ToolStripStatusLabelNumberPlayers.Text = ToolStripListPlayer.Items.Count & " players found "
                If ToolStripListPlayer.Items.Count > 0 Then ToolStripListPlayer.SelectedIndex = 0

            Case 12
                ToolStripComboSelec.Enabled = False
                TriJoueursParSpecialFaces_Index()
                ToolStripStatusLabelNumberPlayers.Text = ToolStripListPlayer.Items.Count & " players found "
                If ToolStripListPlayer.Items.Count > 0 Then ToolStripListPlayer.SelectedIndex = 0
        End Select

        ' These two routines run after every mode change, including selections that match no Case.
        AfficherFreePlayer()
        AfficherEditedPlayer()
    End Sub

End Class
