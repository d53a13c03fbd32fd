' Fills and edits the first team's roster list (ListView1) on the transfer form, and sets the team
' filter for the second list. AfficherListTeam1 turns the first 32 rows of
' Main_Form.TableFormationTmp1_2014 into list rows, using player data from Table_Players_2014 and
' flags from Table_Nationalites_2014. List row i is formation row i, and the selection, detail and
' number-editing handlers all rely on that match. Selecting a row copies the player's attributes
' into the detail text boxes. Pressing Enter in the number box writes the number back to the
' formation table, the player table and the numbers_OF2014 roster array, then rebuilds both lists
' and moves to the next row.
Imports PelsaVan.ModuleBase
Partial Public Class Transfers_2014_Form
    Inherits System.Windows.Forms.Form

    ' Fonts shared by every item of ListView1 and ListView2, created once and released with the form.
    Private Font_List1_Bold As System.Drawing.Font
    Private Font_List1_Regular As System.Drawing.Font

    'Manage list of players team football to edit
    Public Sub AfficherListTeam1()
        ' Built fresh on each call so it reflects the current nationality table.
        Dim View_Nationalites_2014 As New DataView(Main_Form.Table_Nationalites_2014)

        ' DataView.Find searches the Sort column, so this sort must be set before the nationality
        ' lookup below; without it Find throws.
        View_Nationalites_2014.Sort = "ID"

        ' Declared outside the loop, so a position that matches no Case keeps the previous row's
        ' text color. If the first row matches nothing it gets Color.Empty.
        Dim Color_Position_Text As Color = Color.Empty
        Dim Color_Position_Background As Color = Color.Empty

        ' Cleared first because this method runs again after every number edit. The fonts are
        ' created only on the first call and reused after that.
        ListView1.Items.Clear()
        If Font_List1_Bold Is Nothing Then Font_List1_Bold = New System.Drawing.Font(Calibri_FF, 9, FontStyle.Bold)
        If Font_List1_Regular Is Nothing Then Font_List1_Regular = New System.Drawing.Font(Calibri_FF, 9, FontStyle.Regular)



        ' Exactly 32 rows are read, so the formation table must hold at least 32 rows. The list
        ' row index equals the formation row index, which the selection and KeyUp handlers use
        ' directly.
        For i As Integer = 0 To 31

            ' "Index" is the player's row position in Table_Players_2014, not an ID. A value of 0
            ' or less marks an empty slot at the test below.
            Dim index As Integer = Main_Form.TableFormationTmp1_2014.Rows(i)("Index")

            Dim N As String = Main_Form.Table_Players_2014.Rows(index)("Registered_Position")

            ' Color related to position
            ' GoalKeeper
            Select Case N
                Case "GK"
                    Color_Position_Text = Color.Orange
                    'Defense
                Case "CB", "RB", "LB", "SB"
                    Color_Position_Text = Color.Turquoise
                    ' Middle
                Case "DMF", "WB", "CMF", "RMF", "LMF", "SMF", "AMF"
                    Color_Position_Text = Color.GreenYellow
                    ' Offensif
                Case "LWF", "RWF", "WF", "SS", "CF"
                    Color_Position_Text = Color.Red

            End Select

            Dim Player As New ListViewItem
            ' Without this, the item's own style would override the per-cell colors and fonts set
            ' below.
            Player.UseItemStyleForSubItems = False

            ' A filled slot gets three cells after the item text: position (1), name (2), number
            ' (3). An empty slot gets only two blank cells.
            If index > 0 Then

                Dim id_nat As Integer = Main_Form.Table_Players_2014.Rows(index)("Nationality")

                ' Find returns the row position within the sorted view, not within the table, so
                ' the flag index is read through the view.
                Dim index_nat As Integer = View_Nationalites_2014.Find(id_nat)
                ' The nationality row's "Index" column picks the flag image from the list's image
                ' list.
                Player.ImageIndex = View_Nationalites_2014.Item(index_nat)("Index").ToString
                'Add item that cannot be subitem ( to keep the icon) in the list that can be drawned by subitem because the drawn color now and not beh color selected before
                If i >= 0 And i < 11 Then
                    ' Rows 0 to 10 get a black background on the position cell and the other rows
                    ' gray. For example, i = 10 is black and i = 11 is gray.
                    Player.SubItems.Add(Main_Form.Table_Players_2014.Rows(index)("Registered_Position"), Color_Position_Text, Color.Black, Font_List1_Bold)
                Else
                    Player.SubItems.Add(Main_Form.Table_Players_2014.Rows(index)("Registered_Position"), Color_Position_Text, Color.Gray, Font_List1_Bold)
                End If

                ' Only rows 0 to 10 use the bold font for name and number. Rows 11 to 23 and 24 to
                ' 31 both get the regular font, so those two branches give the same result.
                Select Case i
                    Case 0 To 10
                        Player.SubItems.Add(Main_Form.Table_Players_2014.Rows(index)("Name"), Color.Black, Color.Empty, Font_List1_Bold)
                        Player.SubItems.Add(Main_Form.TableFormationTmp1_2014.Rows(i)("N°"), Color.Black, Color.Empty, Font_List1_Bold)
                    Case 11 To 23
                        Player.SubItems.Add(Main_Form.Table_Players_2014.Rows(index)("Name"), Color.Black, Color.Empty, Font_List1_Regular)
                        Player.SubItems.Add(Main_Form.TableFormationTmp1_2014.Rows(i)("N°"), Color.Black, Color.Empty, Font_List1_Regular)

                    Case Else
                        Player.SubItems.Add(Main_Form.Table_Players_2014.Rows(index)("Name"), Color.Black, Color.Empty, Font_List1_Regular)
                        Player.SubItems.Add(Main_Form.TableFormationTmp1_2014.Rows(i)("N°"), Color.Black, Color.Empty, Font_List1_Regular)

                End Select
            Else
                ' The blank cells keep the empty slot aligned under the columns. This row has no
                ' number cell at SubItems(3).
                Player.SubItems.Add("")
                Player.SubItems.Add("")
            End If

            ListView1.Items.Add(Player)


        Next

        For i As Integer = 0 To 31

            For j As Integer = i + 1 To 31
                If Main_Form.TableFormationTmp1_2014.Rows(i)("N°") = Main_Form.TableFormationTmp1_2014.Rows(j)("N°") AndAlso Main_Form.TableFormationTmp1_2014.Rows(i)("N°") <> 255 Then


                End If

            Next

        Next

    End Sub

    ''' <summary>
    ''' Shows how many formation rows hold a player, counted by the IDJoueur column rather than the
    ''' Index column used for display. For example, 23 matching rows shows "23 players".
    ''' </summary>
    Private Sub AfficherNbJoueurListTeam1()


        Dim View1 As New DataView(Main_Form.TableFormationTmp1_2014)

        ' The filter is applied by the DataView itself, so Count gives only the matching rows.
        View1.RowFilter = "IDJoueur > 0"


        Dim NbPlayer As Integer = View1.Count

        Label190.Text = NbPlayer & " players"

    End Sub

    ''' <summary>
    ''' Either font is still Nothing if AfficherListTeam1 never ran, hence the checks before each
    ''' Dispose.
    ''' </summary>
    Private Sub Transfers_2014_Form_List1Fonts_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        If Font_List1_Bold IsNot Nothing Then Font_List1_Bold.Dispose()
        If Font_List1_Regular IsNot Nothing Then Font_List1_Regular.Dispose()
    End Sub

    ' When we select player in box football , fill informations in another tab
    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged


        Dim index As Integer = ComboLST1.SelectedIndex


        Dim View_Nationalites_2014 As DataView

        Dim Position As Integer

        Dim indexwhenenter As Integer
        Dim index_name_gender As Integer

        ' Each selected list index is used directly as a formation row index. With several rows
        ' selected, each pass overwrites the boxes, so the last one wins. When the selection
        ' becomes empty, the loop does not run and the boxes keep the previous player.
        For Each i As Integer In ListView1.SelectedIndices

            ' Converts the list row to the player's row in Table_Players_2014 through the
            ' formation table's "Index" column.
            indexwhenenter = Main_Form.TableFormationTmp1_2014.Rows(i)("Index")
            View_Nationalites_2014 = New DataView(Main_Form.Table_Nationalites_2014)
            ' Sorted by ID so that Find on the nationality ID works.
            View_Nationalites_2014.Sort = "ID"

            TextBox105.Text = Main_Form.Table_Players_2014.Rows(indexwhenenter)("ID")

            TextBox104.Text = Main_Form.Table_Players_2014.Rows(indexwhenenter)("Name")
            TextBox103.Text = Main_Form.Table_Players_2014.Rows(indexwhenenter)("Age")

            index_name_gender = Main_Form.Table_Players_2014.Rows(indexwhenenter)("Nationality")
            ' The position is within the sorted view, so the name is read through the view and not
            ' through the table.
            Position = View_Nationalites_2014.Find(index_name_gender)
            TextBox102.Text = View_Nationalites_2014.Item(Position)("Name_English").ToString


            TextBox101.Text = Main_Form.Table_Players_2014.Rows(indexwhenenter)("Stronger_Foot")
            ' Height and weight share one box; for example, 180 and 75 become "180 cm / 75 kg".
            TextBox99.Text = Main_Form.Table_Players_2014.Rows(indexwhenenter)("Height") & " cm / " & Main_Form.Table_Players_2014.Rows(indexwhenenter)("Weight") & " kg"
            TextBox173.Text = Main_Form.Table_Players_2014.Rows(indexwhenenter)("Registered_Position")
            'Caracteristiques
            TextBox134.Text = Main_Form.Table_Players_2014.Rows(indexwhenenter)("Attacking_Prowess")
            TextBox133.Text = Main_Form.Table_Players_2014.Rows(indexwhenenter)("Ball_Control")
            TextBox132.Text = Main_Form.Table_Players_2014.Rows(indexwhenenter)("Dribbling")
            TextBox131.Text = Main_Form.Table_Players_2014.Rows(indexwhenenter)("Low_Pass")
            TextBox130.Text = Main_Form.Table_Players_2014.Rows(indexwhenenter)("Lofted_Pass")
            TextBox129.Text = Main_Form.Table_Players_2014.Rows(indexwhenenter)("Finishing")
            TextBox128.Text = Main_Form.Table_Players_2014.Rows(indexwhenenter)("Place_Kicking")
            TextBox127.Text = Main_Form.Table_Players_2014.Rows(indexwhenenter)("Controlled_Spin")
            TextBox126.Text = Main_Form.Table_Players_2014.Rows(indexwhenenter)("Header")

            TextBox125.Text = Main_Form.Table_Players_2014.Rows(indexwhenenter)("Defensive_Prowess")
            TextBox124.Text = Main_Form.Table_Players_2014.Rows(indexwhenenter)("Ball_Winning")
            TextBox123.Text = Main_Form.Table_Players_2014.Rows(indexwhenenter)("Kicking_Power")
            TextBox122.Text = Main_Form.Table_Players_2014.Rows(indexwhenenter)("Speed")
            TextBox121.Text = Main_Form.Table_Players_2014.Rows(indexwhenenter)("Explosive_Power")
            TextBox120.Text = Main_Form.Table_Players_2014.Rows(indexwhenenter)("Body_Balance")
            TextBox119.Text = Main_Form.Table_Players_2014.Rows(indexwhenenter)("Jump")
            TextBox118.Text = Main_Form.Table_Players_2014.Rows(indexwhenenter)("Goalkeeping")
            TextBox117.Text = Main_Form.Table_Players_2014.Rows(indexwhenenter)("Saving")
            TextBox116.Text = Main_Form.Table_Players_2014.Rows(indexwhenenter)("Tenacity")
            TextBox115.Text = Main_Form.Table_Players_2014.Rows(indexwhenenter)("Stamina")
            TextBox114.Text = Main_Form.Table_Players_2014.Rows(indexwhenenter)("Form")
            TextBox113.Text = Main_Form.Table_Players_2014.Rows(indexwhenenter)("Injury_Resistance")
            TextBox112.Text = Main_Form.Table_Players_2014.Rows(indexwhenenter)("Weak_Foot_Usage")
            TextBox111.Text = Main_Form.Table_Players_2014.Rows(indexwhenenter)("Weak_Foot_Accuracy")
            ' The box is enabled and loaded with this row's number, so pressing Enter in it writes
            ' back to this same row.
            TextBox_Nb_Player_1.Enabled = True
            TextBox_Nb_Player_1.Text = Main_Form.TableFormationTmp1_2014.Rows(i)("N°")
            ' Runs after every box has been filled for this player.
            AffichageCouleurTextboxPlayer1()

        Next
    End Sub

    Private Sub TextBox_Nb_Player_1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox_Nb_Player_1.KeyUp
        Try
            Dim index_Table_Player As Integer
            Dim index_IDTeam As Integer
            Dim index_select As Integer
            Dim nb_max_players As Integer
            Dim index_Exist_Team As Integer
            Dim Index_Genuine_Team As Integer
            Dim IDTeam As Integer
            Dim Genuine_Team As Integer

            ' Only Enter commits the typed number; other keys leave all tables untouched.
            If e.KeyCode = Keys.Enter Then
                ' The team shown in list 1. Its index is used as a row into both
                ' Table_Rosters_2014 and Table_Teams_2014 below.
                Genuine_Team = Index_Team1_Transfer_Tab

                ' This throws when nothing is selected. The Catch turns that, and any other
                ' failure in this block, into the "Select a player !" message.
                index_select = ListView1.SelectedIndices.Item(0).ToString
                ' The list row doubles as the formation row and as the slot position in the
                ' numbers_OF2014 roster array.
                index_IDTeam = index_select
                ' The number goes into a byte of the roster, so it is checked before anything
                ' changes.
                If Not Byte.TryParse(TextBox_Nb_Player_1.Text, Nothing) Then
                    MsgBox("Enter a number from 0 to 255 !")
                    Exit Sub
                End If
                ' The formation table is updated first, then the visible number cell, and then the
                ' player's own number column.
                Main_Form.TableFormationTmp1_2014.Rows(index_IDTeam)("N°") = TextBox_Nb_Player_1.Text

                ' SubItems(3) is the number cell: item text 0, position 1, name 2, number 3. Only
                ' rows built for a filled slot have it.
                ListView1.Items(index_IDTeam).SubItems(3).Text = TextBox_Nb_Player_1.Text

                'Find index of player in table table players by his IDJoueur (or index int table formationTmp)
                index_Table_Player = Main_Form.TableFormationTmp1_2014.Rows(index_IDTeam)("Index")

                ' Find_Index_IDTeam2 returns a string, and an empty result means the team was not
                ' found. In that case no player number column is written. Otherwise it is called
                ' again to convert the result to an Integer.
                If Find_Index_IDTeam2(Main_Form.Table_Rosters_2014.Rows(Genuine_Team)("ID")) = "" Then


                Else
                    Index_Genuine_Team = Find_Index_IDTeam2(Main_Form.Table_Rosters_2014.Rows(Genuine_Team)("ID"))
                    index_Exist_Team = Index_Genuine_Team

                    ' The team's index range decides which of the player's number columns is
                    ' written. For example, an index between First_National_2014 and
                    ' Last_National_Team_2014 writes NumeroSelNat. An index outside all four
                    ' ranges is stored in Numero_Other, the same column as the extra-club range.
                    Select Case index_Exist_Team

                        Case First_Club_2014 To Last_Club_2014

                            Main_Form.Table_Players_2014.Rows(index_Table_Player)("NumeroClub") = TextBox_Nb_Player_1.Text

                        Case First_National_2014 To Last_National_Team_2014

                            Main_Form.Table_Players_2014.Rows(index_Table_Player)("NumeroSelNat") = TextBox_Nb_Player_1.Text

                        Case First_Classic_2014 To Last_Classic_2014

                            Main_Form.Table_Players_2014.Rows(index_Table_Player)("NumeroClassic") = TextBox_Nb_Player_1.Text

                        Case First_Extra_Club_2014 To Last_Extra_Club_2014

                            Main_Form.Table_Players_2014.Rows(index_Table_Player)("Numero_Other") = TextBox_Nb_Player_1.Text


                        Case Else

                            Main_Form.Table_Players_2014.Rows(index_Table_Player)("Numero_Other") = TextBox_Nb_Player_1.Text

                    End Select

                End If
                'Modify for OF roster file linked player registered on roster

                IDTeam = Main_Form.Table_Teams_2014.Rows(Genuine_Team)("ID")
                ' Find_Index_Rosters also returns a string, and empty means no roster for this
                ' team ID. In that case the roster number array is left unchanged.
                If Find_Index_Rosters(IDTeam) <> "" Then

                    Dim index_roster As Integer = Find_Index_Rosters(IDTeam)

                    ' numbers_OF2014 is indexed by roster and then by slot. Editing list row 4
                    ' writes element 4 of that roster's row.
                    numbers_OF2014(index_roster)(index_IDTeam) = Main_Form.TableFormationTmp1_2014.Rows(index_IDTeam)("N°")
                End If

                ' The formation table is reloaded from the stored tables before list 1 is redrawn,
                ' so the list shows the saved state.
                ChargerTeamdansTableFormationTMP1(Index_Team1_Transfer_Tab)

                AfficherListTeam1()
                ' List 2 is redrawn with whichever format its combo shows. The "[PES 2013] OF2"
                ' choice, or any other item, leaves list 2 as it is.
                Select Case ComboBox_Show_OF2_ListTeam2.SelectedItem
                    Case "[PES 2014] OF"

                        AfficherListTeam2_2014_OF1(Index_Team2_Transfer_Tab)

                    Case "[PES 2014] OF2"
                        AfficherListTeam2_2013_OF2(Index_Team2_Transfer_Tab)
                    Case "[PES 2013] OF2"

                End Select

                ' Moves the selection to the next row so numbers can be entered one after another.
                ' Selecting it fires SelectedIndexChanged, which loads that player's number, and
                ' the text is then fully selected so typing replaces it. After editing the last
                ' row (index = count - 1), no row is selected.
                nb_max_players = Main_Form.TableFormationTmp1_2014.Rows.Count
                If index_IDTeam < nb_max_players - 1 Then
                    ListView1.Items(index_IDTeam + 1).Selected = True
                    TextBox_Nb_Player_1.Select(0, TextBox_Nb_Player_1.Text.Length)
                End If


            End If
        Catch ex As Exception
            MsgBox("Select a player !")
        End Try
    End Sub

    Private Sub TextBox283_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_Nb_Player_1.Click
        ' Selecting all text on click lets a new number overwrite the old one without clearing it
        ' first.
        TextBox_Nb_Player_1.Select(0, TextBox_Nb_Player_1.Text.Length)
    End Sub

    Private Sub ComboBox_Filter_2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Filter_2.SelectedIndexChanged

        ' The format shown in list 2 decides which sort routine receives the team range; any other
        ' format ignores the filter.
        Select Case ComboBox_Show_OF2_ListTeam2.SelectedItem
            Case "[PES 2014] OF"
                ' Each filter index maps to a contiguous range of team indexes, each starting one
                ' past the previous range's end, and case 0 covers the whole team table. Every
                ' case then resets ComboLST2 to its first entry.
                Select Case ComboBox_Filter_2.SelectedIndex
                    Case 0
                        Tri_Teams_2(0, Main_Form.Table_Teams_2014.Rows.Count - 1)
                        ComboLST2.SelectedIndex = 0
                    Case 1
                        Tri_Teams_2(0, 19)
                        ComboLST2.SelectedIndex = 0
                    Case 2
                        Tri_Teams_2(20, 39)
                        ComboLST2.SelectedIndex = 0
                    Case 3
                        Tri_Teams_2(40, 59)
                        ComboLST2.SelectedIndex = 0
                    Case 4
                        Tri_Teams_2(60, 77)
                        ComboLST2.SelectedIndex = 0
                    Case 5
                        Tri_Teams_2(78, 97)
                        ComboLST2.SelectedIndex = 0
                    Case 6
                        Tri_Teams_2(98, 113)
                        ComboLST2.SelectedIndex = 0
                    Case 7
                        Tri_Teams_2(114, 133)
                        ComboLST2.SelectedIndex = 0
                    Case 8
                        Tri_Teams_2(134, 151)
                        ComboLST2.SelectedIndex = 0
                    Case 9
                        Tri_Teams_2(152, 189)
                        ComboLST2.SelectedIndex = 0
                    Case 10
                        Tri_Teams_2(190, 209)
                        ComboLST2.SelectedIndex = 0
                    Case 11
                        Tri_Teams_2(210, 229)
                        ComboLST2.SelectedIndex = 0
                    Case 12
                        Tri_Teams_2(230, 247)
                        ComboLST2.SelectedIndex = 0
                    Case 13
                        Tri_Teams_2(248, 267)
                        ComboLST2.SelectedIndex = 0
                    Case 14
                        Tri_Teams_2(268, 271)
                        ComboLST2.SelectedIndex = 0
                    Case 15
                        Tri_Teams_2(272, 303)
                        ComboLST2.SelectedIndex = 0
                    Case 16
                        Tri_Teams_2(304, 323)
                        ComboLST2.SelectedIndex = 0
                    Case 17
                        Tri_Teams_2(324, 325)
                        ComboLST2.SelectedIndex = 0
                    Case 18
                        Tri_Teams_2(326, 343)
                        ComboLST2.SelectedIndex = 0
                    Case 19
                        Tri_Teams_2(344, 377)
                        ComboLST2.SelectedIndex = 0
                    Case 20
                        Tri_Teams_2(378, 391)
                        ComboLST2.SelectedIndex = 0
                    Case 21
                        Tri_Teams_2(392, 397)
                        ComboLST2.SelectedIndex = 0
                    Case 22
                        Tri_Teams_2(398, 407)
                        ComboLST2.SelectedIndex = 0
                    Case 23
                        Tri_Teams_2(408, 424)
                        ComboLST2.SelectedIndex = 0
                    Case 24
                        Tri_Teams_2(425, 426)
                        ComboLST2.SelectedIndex = 0
                    Case 25
                        ' The last range runs to NB_Teams_OF_2014 - 1, so its size follows that
                        ' constant.
                        Tri_Teams_2(427, NB_Teams_OF_2014 - 1)
                        ComboLST2.SelectedIndex = 0


                End Select
            Case "[PES 2014] OF2"
                ' Same scheme for the OF2 format, with case 0 covering 0 to NB_Max_Teams_OF_2013 -
                ' 1.
                Select Case ComboBox_Filter_2.SelectedIndex

                    Case 0
                        Tri_Teams_2_OF2_2013(0, NB_Max_Teams_OF_2013 - 1)
                        ComboLST2.SelectedIndex = 0
                    Case 1
                        Tri_Teams_2_OF2_2013(0, 33)
                        ComboLST2.SelectedIndex = 0
                    Case 2
                        Tri_Teams_2_OF2_2013(34, 47)
                        ComboLST2.SelectedIndex = 0

                    Case 3
                        Tri_Teams_2_OF2_2013(48, 53)
                        ComboLST2.SelectedIndex = 0

                    Case 4
                        Tri_Teams_2_OF2_2013(54, 63)
                        ComboLST2.SelectedIndex = 0

                    Case 5
                        Tri_Teams_2_OF2_2013(64, 80)
                        ComboLST2.SelectedIndex = 0

                    Case 6
                        Tri_Teams_2_OF2_2013(81, 87)
                        ComboLST2.SelectedIndex = 0

                    Case 7
                        Tri_Teams_2_OF2_2013(88, 107)
                        ComboLST2.SelectedIndex = 0
                    Case 8

                        Tri_Teams_2_OF2_2013(108, 127)
                        ComboLST2.SelectedIndex = 0

                    Case 9

                        Tri_Teams_2_OF2_2013(128, 147)
                        ComboLST2.SelectedIndex = 0

                    Case 10

                        Tri_Teams_2_OF2_2013(148, 165)
                        ComboLST2.SelectedIndex = 0

                    Case 11
                        Tri_Teams_2_OF2_2013(166, 181)
                        ComboLST2.SelectedIndex = 0

                    Case 12
                        Tri_Teams_2_OF2_2013(182, 201)
                        ComboLST2.SelectedIndex = 0
                    Case 13
                        Tri_Teams_2_OF2_2013(202, 229)
                        ComboLST2.SelectedIndex = 0
                    Case 14
                        Tri_Teams_2_OF2_2013(230, 231)
                        ComboLST2.SelectedIndex = 0

                    Case 15
                        Tri_Teams_2_OF2_2013(232, 249)
                        ComboLST2.SelectedIndex = 0

                    Case 16
                        Tri_Teams_2_OF2_2013(250, 267)
                        ComboLST2.SelectedIndex = 0

                    Case 17
                        Tri_Teams_2_OF2_2013(268, 274)
                        ComboLST2.SelectedIndex = 0

                    Case 18
                        Tri_Teams_2_OF2_2013(275, 276)
                        ComboLST2.SelectedIndex = 0

                    Case 19
                        Tri_Teams_2_OF2_2013(277, 288)
                        ComboLST2.SelectedIndex = 0

                    Case 20
                        Tri_Teams_2_OF2_2013(289, 326)
                        ComboLST2.SelectedIndex = 0

                    Case 21
                        ' Cases 21 and 22 split at NB_Teams_DB_2013. Case 21 ends just before it
                        ' and case 22 starts at it and runs to the last OF2 team.
                        Tri_Teams_2_OF2_2013(327, NB_Teams_DB_2013 - 1)
                        ComboLST2.SelectedIndex = 0
                    Case 22
                        Tri_Teams_2_OF2_2013(NB_Teams_DB_2013, NB_Max_Teams_OF_2013 - 1)
                        ComboLST2.SelectedIndex = 0
                End Select
        End Select

    End Sub
End Class
