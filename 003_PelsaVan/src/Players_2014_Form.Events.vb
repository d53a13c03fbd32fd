Imports System.Drawing

Partial Public Class Players_2014_Form
    Inherits System.Windows.Forms.Form

#Region "Load"

    ''' <summary>
    ''' Runs once when the window opens: it registers the window in Players_Form, maximises it,
    ''' fills the three lookup lists when they are empty, then chooses the first search mode and the
    ''' first list mode, with a log entry before and after.
    ''' </summary>
    Private Sub Players_2014_Form_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load

        'Initialisation
        Players_Form = Me

        Me.WindowState = FormWindowState.Maximized

        ' Players_Form is already assigned at this point, so the shared field refers to this
        ' window while the calls below run.
        Call MyLog.Write("Players Form Open", cLog.LEVEL._EVENT)

        'Chargement des Combobox nationalités, chaussures et callnames
        If Me.ImageComboBox_Nationality_Player.Properties.Items.Count = 0 Then
            ' Each lookup list is filled only when it has no items, so this load never adds its
            ' entries a second time.
            Call Charger_ComboBox_Player_Nationality()
        End If
        If Me.ComboBox_Boots_Player.Items.Count = 0 Then
            Call Charger_ComboBox_Player_Boots()
        End If
        If Me.ComboBoxCommentaire.Items.Count = 0 Then
            Call Charger_ComboBox_Player_Callnames()
        End If

        ' Choosing the first list mode fills the player list and shows its first player.
        Me.ToolStripComboBox_Search_Mode.SelectedIndex = 0
        Me.ToolStripComboBox1.SelectedIndex = 0

        Call MyLog.Write("Players Form Loaded", cLog.LEVEL._EVENT)
    End Sub

    ''' <summary>
    ''' Shows one player: Mode is the list mode of ToolStripComboBox1, Team the entry of the second
    ''' list (in team mode, the team's Order_Base) and Player the position in the player list.
    ''' </summary>
    Public Sub Select_A_Player(ByVal Mode As Integer, ByVal Team As Integer, ByVal Player As Integer)
        ' The list mode is set first. The team entry and the player position are then applied, in
        ' that order, to the lists as that change leaves them.
        Me.ToolStripComboBox1.SelectedIndex = Mode
        Select Case Mode
            ' Mode 3 receives an Order_Base value and turns it into a position in dvTeam. Find
            ' gives -1 when no team has that value, which clears the team selection.
            Case 3
                ' The team list follows dvTeam, sorted by Order_Base.
                Me.ToolStripComboSelec.SelectedIndex = dvTeam.Find(Team)
            ' Modes 2, 4, 7 and 8 take Team as the list position itself. Every other mode leaves
            ' the second list as it is.
            Case 2, 4, 7, 8
                Me.ToolStripComboSelec.SelectedIndex = Team
        End Select
        ' Player is a position in the list, not a row of Table_Players_2014. Selected_Player_Index
        ' turns it into a row later.
        Me.ToolStripListPlayer.SelectedIndex = Player
    End Sub

    ''' <summary>
    ''' Row of Table_Players_2014 shown at the selected list position, read through the source the
    ''' current list mode fills the list from; -1 when nothing is selected.
    ''' </summary>
    Private Function Selected_Player_Index() As Integer
        ' Each list mode builds the list from a different source. Every source row carries an
        ' Index column with the matching row of Table_Players_2014, so the list position is looked
        ' up in that source.
        Dim LI As Integer = ToolStripListPlayer.SelectedIndex
        If LI < 0 Then Return -1
        ' For example, in mode 9 with list position 2, the result is the Index value of the third
        ' row of tableDuplicate.
        Select Case ToolStripComboBox1.SelectedIndex
            Case 0, 1, 2, 4, 5, 6, 7, 8, 12
                Return CInt(vue_triee.Item(LI).Item("Index"))
            Case 3
                Return CInt(Main_Form.TableFormationListPlayer_2014.Rows(LI).Item("Index"))
            Case 9
                Return CInt(tableDuplicate.Rows(LI).Item("Index"))
            Case 10
                Return CInt(tableDuplicate2.Rows(LI).Item("Index"))
            Case 11
                Return CInt(tableSearch.Rows(LI).Item("Index"))
        End Select
        ' Any mode not named above gives -1, the same as no selection, so callers skip their
        ' action.
        Return -1
    End Function

#End Region

#Region "Affichage Joueur"

    Private Sub ToolStripListPlayer_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripListPlayer.SelectedIndexChanged

        ' ListIndex is kept even when no row is found, so the save handlers can select this
        ' position again after the list is rebuilt.
        ListIndex = ToolStripListPlayer.SelectedIndex

        Dim index As Integer = Selected_Player_Index()
        ' A cleared selection, or a mode with no source, leaves the display and
        ' Current_Player_Index as they were.
        If index < 0 Then Exit Sub

        ' Current_Player_Index is updated before the display calls, so any of them that read it
        ' see the new row.
        Current_Player_Index = index

        ' Afficher_Player fills the fields first. Afficher_Position, Afficher_Radar and
        ' Afficher_Combinated_Abilities take no row index, while the five calls after them get the
        ' row directly.
        Afficher_Player(index)          ' Fill fields
        Afficher_Position()
        Afficher_Radar()
        Afficher_Combinated_Abilities()
        Afficher_Players_Teams(index)
        Afficher_Player_Appearance(index)
        Afficher_Player_Accessories(index)
        Afficher_Face(index)
        Afficher_Hair(index)

    End Sub

    ''' <summary>
    ''' Fills the basic settings, positions, abilities and skills from row SI of
    ''' Table_Players_2014. Columns the option file does not carry (Japanese name, letter spacing,
    ''' reputation, growth type) are shown only when the row holds them.
    ''' </summary>
    Private Sub Afficher_Player(ByVal SI As Integer)

        ' SI is a row of Table_Players_2014, not a list position. An SI outside the table makes
        ' Rows throw.
        Dim Player_Row As DataRow = Main_Form.Table_Players_2014.Rows(SI)

        ' PlayerName takes the name as stored in the row, before any edit in the fields.
        PlayerName = Player_Row("Name").ToString
        TextBoxIndex.Text = Player_Row("Index").ToString
        TextBoxID.Text = Player_Row("ID").ToString
        ' The ID is shown twice: as stored, and through DecToHex_Player_ID after the &H prefix
        ' used for hexadecimal numbers.
        TextBox_ID_Hex.Text = "&H " & DecToHex_Player_ID(Player_Row("ID"))
        TextBox_Real_Player_ID.Text = Player_Row("First_ID").ToString
        TextBoxPlayerType.Text = Player_Row("PlayerType").ToString
        TextNom.Text = Player_Row("Name").ToString
        TextBox_Japanese_Name.Text = Player_Row("Japanese_Name").ToString
        TextNomDos.Text = Player_Row("Shirt_Name").ToString

        ' The callname list follows the row order of the callname table; a callname ID that is
        ' not in it selects the last entry, "No callname".
        Dim dv_callname As New DataView(Table_Callnames())
        dv_callname.Sort = "ID"
        ' Find works on the view sorted by ID and gives a view position. The Index column of that
        ' view row then gives the list position, since view order differs from table order.
        Dim Index_callname As Integer = dv_callname.Find(Player_Row("Commentary"))
        If Index_callname < 0 Then
            ComboBoxCommentaire.SelectedIndex = ComboBoxCommentaire.Items.Count - 1
        Else
            ComboBoxCommentaire.SelectedIndex = dv_callname.Item(Index_callname)("Index")
        End If

        ' The nationality list holds one entry per row of Table_Nationalites_2014, in row order.
        Dim dv As New DataView(Main_Form.Table_Nationalites_2014)
        dv.Sort = "ID"
        Dim Index_Natio As Integer = dv.Find(Player_Row("Nationality"))
        If Index_Natio < 0 Then
            ' A nationality ID missing from the table clears the selection, so the previous
            ' player's flag is not left showing.
            ImageComboBox_Nationality_Player.SelectedIndex = -1
        Else
            ImageComboBox_Nationality_Player.SelectedIndex = dv.Item(Index_Natio)("Index")
        End If

        ' These three columns may hold DBNull. When they do, the controls keep the value of the
        ' player shown before.
        If Not IsDBNull(Player_Row("EspacementLettre")) Then NUDSpacing.Value = Player_Row("EspacementLettre")
        If Not IsDBNull(Player_Row("Reputation")) Then NumericUpDownReputation.Value = Player_Row("Reputation")
        If Not IsDBNull(Player_Row("Typedeprogression")) Then
            TextProgres.Text = Player_Row("Typedeprogression").ToString
            ' The growth type name is read from the GROWTH TYPE section of the growth types cfg
            ' file, using the stored value as the key.
            ComboBoxGrowthType.Text = LireINI("GROWTH TYPE", Player_Row("Typedeprogression").ToString, Path_Growth_Types_cfg)
        End If

        ' A NumericUpDown throws when it is given a value outside its Minimum and Maximum, so the
        ' row values must fit the control ranges.
        NUDAge.Value = Player_Row("Age")
        NUDTaille.Value = Player_Row("Height")
        NUDPoids.Value = Player_Row("Weight")
        ComboPiedFort.Text = Player_Row("Stronger_Foot").ToString

        ' Unlike the three columns above, the motion columns have no DBNull check, so they must
        ' hold numbers.
        NUDDribble.Value = Player_Row("MouvDribble")
        NUDCF.Value = Player_Row("CoupFranc")
        NUDTAB.Value = Player_Row("TirauBut")
        NUDDeg.Value = Player_Row("Degagement")
        NUDDAB1.Value = Player_Row("Danseapresbut1")
        NUDDAB2.Value = Player_Row("Danseapresbut2")

        ' Positions are graded A, B or C.
        ComboBox_GK.Text = Player_Row("GK").ToString
        ComboBox_CB.Text = Player_Row("CB").ToString
        ComboBox_LB.Text = Player_Row("LB").ToString
        ComboBox_RB.Text = Player_Row("RB").ToString
        ComboBox_DMF.Text = Player_Row("DMF").ToString
        ComboBox_CMF.Text = Player_Row("CMF").ToString
        ComboBox_LMF.Text = Player_Row("LMF").ToString
        ComboBox_RMF.Text = Player_Row("RMF").ToString
        ComboBox_AMF.Text = Player_Row("AMF").ToString
        ComboBox_LWF.Text = Player_Row("LWF").ToString
        ComboBox_RWF.Text = Player_Row("RWF").ToString
        ComboBox_SS.Text = Player_Row("SS").ToString
        ComboBox_CF.Text = Player_Row("CF").ToString
        ComboPosEnreg.Text = Player_Row("Registered_Position").ToString

        ' Each ability is copied as stored. A value outside the control range raises the same
        ' error as the age.
        NUD_Attacking_Prowess.Value = Player_Row("Attacking_Prowess")
        NUD_Ball_Control.Value = Player_Row("Ball_Control")
        NUD_Dribbling.Value = Player_Row("Dribbling")
        NUD_Low_Pass.Value = Player_Row("Low_Pass")
        NUD_Lofted_Pass.Value = Player_Row("Lofted_Pass")
        NUD_Finishing.Value = Player_Row("Finishing")
        NUD_Place_Kicking.Value = Player_Row("Place_Kicking")
        NUD_Controlled_Spin.Value = Player_Row("Controlled_Spin")
        NUD_Header.Value = Player_Row("Header")
        NUD_Defensive_Prowess.Value = Player_Row("Defensive_Prowess")
        NUD_Ball_Winning.Value = Player_Row("Ball_Winning")
        NUD_Kicking_Power.Value = Player_Row("Kicking_Power")
        NUD_Speed.Value = Player_Row("Speed")
        NUD_Explosive_Power.Value = Player_Row("Explosive_Power")
        NUD_Body_Balance.Value = Player_Row("Body_Balance")
        NUD_Jump.Value = Player_Row("Jump")
        NUD_Goalkeeping.Value = Player_Row("Goalkeeping")
        NUD_Saving.Value = Player_Row("Saving")
        NUD_Tenacity.Value = Player_Row("Tenacity")
        NUD_Stamina.Value = Player_Row("Stamina")
        NUD_Form.Value = Player_Row("Form")
        NUD_Injury_Resistance.Value = Player_Row("Injury_Resistance")
        NUD_Weak_Foot_Usage.Value = Player_Row("Weak_Foot_Usage")
        NUD_Weak_Foot_Acc.Value = Player_Row("Weak_Foot_Accuracy")

        ' Playing_Styles is stored as a list position, so the style list must keep the order in
        ' which the value was written.
        ComboBox_Playing_Styles.SelectedIndex = Player_Row("Playing_Styles")

        ' Each skill column holds a flag that maps straight onto its check box.
        CheckEdit_Trickster.Checked = Player_Row("Trickster")
        CheckEdit_Mazing_Run.Checked = Player_Row("Mazing_Run")
        CheckEdit_Speeding_Bullet.Checked = Player_Row("Speeding_Bullet")
        CheckEdit_Incisive_Run.Checked = Player_Row("Incisive_Run")
        CheckEdit_Long_Ball_Expert.Checked = Player_Row("Long_Ball_Expert")
        CheckEdit_Early_Cross.Checked = Player_Row("Early_Cross")
        CheckEdit_Long_Ranger.Checked = Player_Row("Long_Ranger")
        CheckEdit_Scissors_Feint.Checked = Player_Row("Scissors_Feint")
        CheckEdit_Flip_Flap.Checked = Player_Row("Flip_Flap")
        CheckEdit_Marseille_Turn.Checked = Player_Row("Marseille_Turn")
        CheckEdit_Sombrero.Checked = Player_Row("Sombrero")
        CheckEdit_Precise_Touch.Checked = Player_Row("Precise_Touch")
        CheckEdit_Long_Range_Drive.Checked = Player_Row("Long_Range_Drive")
        CheckEdit_Knuckle_Shot.Checked = Player_Row("Knuckle_Shot")
        CheckEdit_Acrobatic_Finishing.Checked = Player_Row("Acrobatic_Finishing")
        CheckEdit_First_Time_Shot.Checked = Player_Row("First_Time_Shot")
        CheckEdit_One_Touch_Pass.Checked = Player_Row("One_Touch_Pass")
        CheckEdit_Weighted_Pass.Checked = Player_Row("Weighted_Pass")
        CheckEdit_Pinpoint_Crossing.Checked = Player_Row("Pinpoint_Crossing")
        CheckEdit_Outside_Curler.Checked = Player_Row("Outside_Curler")
        CheckEdit_Low_Punt_Trajectory.Checked = Player_Row("Low_Punt_Trajectory")
        CheckEdit_Long_Throw.Checked = Player_Row("Long_Throw")
        CheckEdit_GK_Long_Throw.Checked = Player_Row("GK_Long_Throw")
        CheckEdit_Man_Marking.Checked = Player_Row("Man_Marking")
        CheckEdit_Track_Back.Checked = Player_Row("Track_Back")
        CheckEdit_Captaincy.Checked = Player_Row("Captaincy")
        CheckEdit_Super_Sub.Checked = Player_Row("Super_Sub")

    End Sub

#End Region

#Region "Sauvegarde"

    ''' <summary>
    ''' Copies the basic settings, positions and motions shown into row SI of Table_Players_2014.
    ''' The callname and nationality are stored as the IDs of the chosen entries.
    ''' </summary>
    Private Sub Save_Basic_Infos(ByVal SI As Integer)
        ' Only basic settings, positions and motions are written. Abilities, playing style and
        ' skills shown in the fields stay in the row as they were.
        Dim Player_Row As DataRow = Main_Form.Table_Players_2014.Rows(SI)

        ' Name and shirt name are taken as typed, with no length or character check here.
        Player_Row("Name") = TextNom.Text
        Player_Row("Shirt_Name") = TextNomDos.Text

        ' The last entry, "No callname", has no row, so the stored callname is kept.
        If ComboBoxCommentaire.SelectedIndex >= 0 And ComboBoxCommentaire.SelectedIndex < Table_Callnames().Rows.Count Then
            ' List position n maps to row n of the callname table, the same order Afficher_Player
            ' relies on. For example, with 50 callname rows, positions 0 to 49 store an ID and
            ' position 50 or above stores nothing.
            Player_Row("Commentary") = Table_Callnames().Rows(ComboBoxCommentaire.SelectedIndex)("ID")
        End If
        If ImageComboBox_Nationality_Player.SelectedIndex >= 0 Then
            ' When no nationality is selected, the stored ID is kept. Otherwise the list position
            ' is taken as a row of Table_Nationalites_2014.
            Player_Row("Nationality") = Main_Form.Table_Nationalites_2014.Rows(ImageComboBox_Nationality_Player.SelectedIndex)("ID")
        End If

        ' The NumericUpDown values are Decimal and are stored into the row as they are.
        Player_Row("Age") = NUDAge.Value
        Player_Row("Height") = NUDTaille.Value
        Player_Row("Weight") = NUDPoids.Value
        Player_Row("Stronger_Foot") = ComboPiedFort.Text

        ' Position grades are stored as the list text, the same text that sets the marker colours.
        Player_Row("GK") = ComboBox_GK.Text
        Player_Row("CB") = ComboBox_CB.Text
        Player_Row("LB") = ComboBox_LB.Text
        Player_Row("RB") = ComboBox_RB.Text
        Player_Row("DMF") = ComboBox_DMF.Text
        Player_Row("CMF") = ComboBox_CMF.Text
        Player_Row("LMF") = ComboBox_LMF.Text
        Player_Row("RMF") = ComboBox_RMF.Text
        Player_Row("AMF") = ComboBox_AMF.Text
        Player_Row("LWF") = ComboBox_LWF.Text
        Player_Row("RWF") = ComboBox_RWF.Text
        Player_Row("SS") = ComboBox_SS.Text
        Player_Row("CF") = ComboBox_CF.Text
        Player_Row("Registered_Position") = ComboPosEnreg.Text

        Player_Row("MouvDribble") = NUDDribble.Value
        Player_Row("CoupFranc") = NUDCF.Value
        Player_Row("TirauBut") = NUDTAB.Value
        Player_Row("Degagement") = NUDDeg.Value
        Player_Row("Danseapresbut1") = NUDDAB1.Value
        Player_Row("Danseapresbut2") = NUDDAB2.Value
    End Sub

    ''' <summary>
    ''' Saves into the row behind the current list position, then rebuilds the list and selects the
    ''' player again.
    ''' </summary>
    Private Sub BtnSave_Basic_Infos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave_Basic_Infos.Click
        Dim SI As Integer = Selected_Player_Index()
        ' Nothing is saved when no player row is behind the selection.
        If SI < 0 Then Exit Sub

        Save_Basic_Infos(SI)

        ' Rebuilding the list clears the selection, so the saved player is selected again: by name
        ' in alphabetical order, by position otherwise where the rebuilt list still has it.
        AfficherListPlayer()
        If ToolStripComboBox1.SelectedIndex = 1 Then
            ' FindStringExact uses the name just typed, so a renamed player is still found. It
            ' gives -1 when no entry matches, which leaves nothing selected.
            ToolStripListPlayer.SelectedIndex = ToolStripListPlayer.FindStringExact(TextNom.Text)
        Else
            ' When the rebuilt list is shorter than ListIndex, the selection stays as the rebuild
            ' left it.
            If ListIndex < ToolStripListPlayer.Items.Count Then ToolStripListPlayer.SelectedIndex = ListIndex
        End If

        ' The message reads the name back from row SI, so it shows the saved name even when the
        ' player could not be selected again.
        ToolStripStatusLabel1.Text = Main_Form.Table_Players_2014.Rows(SI).Item("Name") & " Basic infos save !"
    End Sub

    ''' <summary>
    ''' Follows the same steps as the basic infos save, but writes through Save_Skills.
    ''' </summary>
    Private Sub BtnSave_Skills_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave_Skills.Click
        Dim SI As Integer = Selected_Player_Index()
        If SI < 0 Then Exit Sub

        Save_Skills(SI)

        AfficherListPlayer()
        ' In every mode the player is selected again by position, unlike the basic infos save,
        ' which uses the name in mode 1.
        ToolStripListPlayer.SelectedIndex = ListIndex

        ToolStripStatusLabel1.Text = Main_Form.Table_Players_2014.Rows(SI).Item("Name") & " Skills save !"
    End Sub

#End Region

#Region "Positions"

    ''' <summary>
    ''' Colours the position marker of a grade list: A red, B orange, C not marked.
    ''' </summary>
    Private Sub ComboBox_Position_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _
        ComboBox_GK.SelectedIndexChanged, ComboBox_CB.SelectedIndexChanged, ComboBox_LB.SelectedIndexChanged,
        ComboBox_RB.SelectedIndexChanged, ComboBox_DMF.SelectedIndexChanged, ComboBox_CMF.SelectedIndexChanged,
        ComboBox_LMF.SelectedIndexChanged, ComboBox_RMF.SelectedIndexChanged, ComboBox_AMF.SelectedIndexChanged,
        ComboBox_LWF.SelectedIndexChanged, ComboBox_RWF.SelectedIndexChanged, ComboBox_SS.SelectedIndexChanged,
        ComboBox_CF.SelectedIndexChanged

        ' One handler serves all thirteen grade lists. The sender tells which list changed, and
        ' its Name picks the marker.
        Dim Grade As ComboBox = CType(sender, ComboBox)
        Dim Marker As PictureBox = Nothing

        ' Each of the thirteen lists in the Handles clause has a case here, so Marker is always
        ' set when this handler runs.
        Select Case Grade.Name
            Case "ComboBox_GK" : Marker = PictureBox_GK
            Case "ComboBox_CB" : Marker = PictureBox_CB
            Case "ComboBox_LB" : Marker = PictureBox_LB
            Case "ComboBox_RB" : Marker = PictureBox_RB
            Case "ComboBox_DMF" : Marker = PictureBox_DMF
            Case "ComboBox_CMF" : Marker = PictureBox_CMF
            Case "ComboBox_LMF" : Marker = PictureBox_LMF
            Case "ComboBox_RMF" : Marker = PictureBox_RMF
            Case "ComboBox_AMF" : Marker = PictureBox_AMF
            Case "ComboBox_LWF" : Marker = PictureBox_LWF
            Case "ComboBox_RWF" : Marker = PictureBox_RWF
            Case "ComboBox_SS" : Marker = PictureBox_SS
            Case "ComboBox_CF" : Marker = PictureBox_CF
        End Select

        ' Both the marker and the list itself take the colour. C, or any other text, clears the
        ' marker and gives the list a white background.
        Select Case Grade.Text
            Case "A"
                Marker.BackColor = Color.Red
                Grade.BackColor = Color.Red
            Case "B"
                Marker.BackColor = Color.Orange
                Grade.BackColor = Color.Orange
            Case Else
                Marker.BackColor = Color.Transparent
                Grade.BackColor = Color.White
        End Select
    End Sub

    Private Sub ComboPosEnreg_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ComboPosEnreg.SelectedIndexChanged
        ' Nothing happens until a player is selected in the list.
        If ToolStripListPlayer.SelectedIndex >= 0 Then
            Afficher_Position()
            ' Rating colours and combined abilities are redrawn along with the position display
            ' each time the registered position changes.
            Afficher_Couleurs_Ratings()
            Afficher_Combinated_Abilities()
        End If
    End Sub

#End Region

#Region "Abilities"

    ''' <summary>
    ''' Selects the digits of the box that gets focus, so that typing replaces them.
    ''' </summary>
    Private Sub ClearNumericText(ByVal sender As Object, ByVal e As EventArgs) Handles _
        NUDTaille.GotFocus, NUDPoids.GotFocus, NUDAge.GotFocus, NUDSpacing.GotFocus,
        NUD_Ball_Control.GotFocus, NUD_Ball_Winning.GotFocus, NUD_Body_Balance.GotFocus, NUD_Controlled_Spin.GotFocus,
        NUD_Defensive_Prowess.GotFocus, NUD_Dribbling.GotFocus, NUD_Explosive_Power.GotFocus, NUD_Finishing.GotFocus,
        NUD_Goalkeeping.GotFocus, NUD_Header.GotFocus, NUD_Jump.GotFocus, NUD_Kicking_Power.GotFocus,
        NUD_Lofted_Pass.GotFocus, NUD_Low_Pass.GotFocus, NUD_Place_Kicking.GotFocus, NUD_Saving.GotFocus,
        NUD_Speed.GotFocus, NUD_Stamina.GotFocus, NUD_Tenacity.GotFocus

        ' UpDown.Select selects characters in the text area. The length comes from the current
        ' value, so 175 gives 3 characters and the whole number is highlighted.
        Dim UpDown As NumericUpDown = CType(sender, NumericUpDown)
        UpDown.Select(0, UpDown.Value.ToString().Length)
    End Sub

    ''' <summary>
    ''' Stamina keeps a floor of 40, and the colour bands rise with the value.
    ''' </summary>
    Private Sub NUD_Stamina_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUD_Stamina.ValueChanged
        ' For example, 35 sets Stamina to 40 with a white box, 77 gives 77 on green-yellow, and 96
        ' gives 96 on red. A value above 99 matches no case, so Stamina and the colour stay as
        ' they were.
        Select Case NUD_Stamina.Value
            Case 0 To 39
                Stamina = 40
                NUD_Stamina.BackColor = Color.White
            Case 40 To 74
                Stamina = NUD_Stamina.Value
                NUD_Stamina.BackColor = Color.White
            Case 75 To 79
                Stamina = NUD_Stamina.Value
                NUD_Stamina.BackColor = Color.GreenYellow
            Case 80 To 89
                Stamina = NUD_Stamina.Value
                NUD_Stamina.BackColor = Color.Yellow
            Case 90 To 94
                Stamina = NUD_Stamina.Value
                NUD_Stamina.BackColor = Color.Orange
            Case 95 To 99
                Stamina = NUD_Stamina.Value
                NUD_Stamina.BackColor = Color.Red
        End Select
        ' The radar is redrawn on every change, after Stamina has been updated.
        Afficher_Radar()
    End Sub

    ''' <summary>
    ''' Form is stored as it stands; 7 is orange and 8 red.
    ''' </summary>
    Private Sub NUD_Form_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUD_Form.ValueChanged
        ' CInt turns the Decimal value into a whole number for the cases. Form takes the control
        ' value in all three branches.
        Select Case CInt(NUD_Form.Value)
            Case 8
                Form = NUD_Form.Value
                NUD_Form.BackColor = Color.Red
            Case 7
                Form = NUD_Form.Value
                NUD_Form.BackColor = Color.Orange
            Case Else
                Form = NUD_Form.Value
                NUD_Form.BackColor = Color.White
        End Select
    End Sub

    ''' <summary>
    ''' Only 1, 2 and 3 have a colour. Any other value leaves the background unchanged.
    ''' </summary>
    Private Sub NUD_Injury_Resistance_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUD_Injury_Resistance.ValueChanged
        Select Case NUD_Injury_Resistance.Value
            Case 1
                NUD_Injury_Resistance.BackColor = Color.White
            Case 2
                NUD_Injury_Resistance.BackColor = Color.Orange
            Case 3
                NUD_Injury_Resistance.BackColor = Color.Red
        End Select
    End Sub

    Private Sub NUD_Weak_Foot_Usage_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUD_Weak_Foot_Usage.ValueChanged
        ' The weak foot colours follow the same bands as Form: 8 is red, 7 is orange, and anything
        ' else is white.
        Select Case CInt(NUD_Weak_Foot_Usage.Value)
            Case 8
                NUD_Weak_Foot_Usage.BackColor = Color.Red
            Case 7
                NUD_Weak_Foot_Usage.BackColor = Color.Orange
            Case Else
                NUD_Weak_Foot_Usage.BackColor = Color.White
        End Select
    End Sub

    ''' <summary>
    ''' Uses the same bands as weak foot usage, applied to the accuracy box.
    ''' </summary>
    Private Sub NUD_Weak_Foot_Acc_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUD_Weak_Foot_Acc.ValueChanged
        Select Case CInt(NUD_Weak_Foot_Acc.Value)
            Case 8
                NUD_Weak_Foot_Acc.BackColor = Color.Red
            Case 7
                NUD_Weak_Foot_Acc.BackColor = Color.Orange
            Case Else
                NUD_Weak_Foot_Acc.BackColor = Color.White
        End Select
    End Sub

#End Region

#Region "Callnames"

    ''' <summary>
    ''' Same steps as the other languages. Only Brasilian has a DLC callname file; for the other
    ''' three the database modes keep the callnames loaded.
    ''' </summary>
    Private Sub Callnames_Language_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        ArgentinianToolStripMenuItem.Click, ArabicToolStripMenuItem.Click, BrasilianToolStripMenuItem.Click, ChileanToolStripMenuItem.Click

        ' The language comes from the menu item's name: BrasilianToolStripMenuItem gives
        ' Brasilian, which must match the strings compared below.
        Dim Language As String = CType(sender, ToolStripMenuItem).Name.Replace("ToolStripMenuItem", "")

        ' This click leaves only the clicked language checked among these thirteen items. The
        ' export reads this check state.
        ArgentinianToolStripMenuItem.Checked = (Language = "Argentinian")
        ArabicToolStripMenuItem.Checked = (Language = "Arabic")
        BrasilianToolStripMenuItem.Checked = (Language = "Brasilian")
        ChileanToolStripMenuItem.Checked = (Language = "Chilean")
        EnglishToolStripMenuItem.Checked = False
        FrenchToolStripMenuItem.Checked = False
        GermanToolStripMenuItem.Checked = False
        GreekToolStripMenuItem.Checked = False
        ItalianToolStripMenuItem.Checked = False
        JapaneseToolStripMenuItem.Checked = False
        MexicanToolStripMenuItem.Checked = False
        PortugueseToolStripMenuItem.Checked = False
        SpanishToolStripMenuItem.Checked = False

        ' These four languages have no flag of their own among the program's images.
        PictureBox_Callnames.Image = My.Resources.flag64

        ' What is reloaded depends on EDIT_MODE. The status line at the end is set in every mode,
        ' even when nothing was loaded.
        Select Case EDIT_MODE

            Case "DB_MODE", "OF_KITSERVER_MODE"
                ' When DLC_Version_OF2014 is "0", the database modes change nothing but the menu
                ' checks and the flag.
                If DLC_Version_OF2014 = CStr(0) Then Exit Select

                If Language = "Brasilian" AndAlso System.IO.File.Exists(Path_Extra_DLC_Callnames_BRA_Data_DB) = True Then

                    ' The DLC data is put into Callnames_dt03_Unz before Lire_Callnames_DB reads
                    ' it. The callname list and then the player list are rebuilt afterwards, in
                    ' that order.
                    Callnames_dt03_Unz = Extra_DLC_Callnames_DB_BRA_dt0f_Unz

                    Lire_Callnames_DB()

                    Charger_ComboBox_Player_Callnames()

                    AfficherListPlayer()

                End If

            ' Kitserver mode reloads nothing.
            Case "KITSERVER_MODE"

            Case "OF_MODE"

                ' In option file mode, Main_Form reads the callnames of the clicked language, then
                ' the list is refilled and the player list redrawn.
                Main_Form.Lire_Callnames_OF(Language)

                Charger_ComboBox_Player_Callnames()

                AfficherListPlayer()

        End Select

        ToolStripStatusLabel1.Text = "Callnames change to " & Language & " version"

    End Sub

    ''' <summary>
    ''' Writes the callnames of the checked language to a cfg file.
    ''' </summary>
    Private Sub ExportCallnamesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportCallnamesToolStripMenuItem.Click
        ' English is used when no item is checked. When several are checked, the last checked item
        ' in menu order wins.
        Dim Language As String = "English"
        For Each Item As ToolStripItem In ContextMenuStrip_Countries.Items
            ' The type test skips separators and any other items that are not menu items.
            If TypeOf Item Is ToolStripMenuItem AndAlso CType(Item, ToolStripMenuItem).Checked Then
                Language = Item.Name.Replace("ToolStripMenuItem", "")
            End If
        Next

        Export_Callnames(Language)

        ToolStripStatusLabel1.Text = Language & " callnames exported"
    End Sub

#End Region

#Region "Teams"

    ''' <summary>
    ''' Row of Table_Teams_2014 shown in team slot Slot (1 to 3): the found teams fill the slots in
    ''' the order club, national, classic, other. -1 when the slot is empty.
    ''' </summary>
    Private Function Team_In_Slot(ByVal Slot As Integer) As Integer
        ' The four team fields are checked in a fixed order, and empty ones (below 0) are skipped.
        Dim Found As Integer = 0
        For Each Index_Team As Integer In New Integer() {idteam, idteam2, idteam3, idteam4}
            If Index_Team >= 0 Then
                Found += 1
                ' For example, with idteam = -1, idteam2 = 5, idteam3 = 9 and idteam4 = -1, slot 1
                ' gives 5, slot 2 gives 9 and slot 3 gives -1.
                If Found = Slot Then Return Index_Team
            End If
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Opens the teams window on the team of slot Slot.
    ''' </summary>
    Private Sub Edit_Team(ByVal Slot As Integer)
        ' An empty slot opens nothing.
        Dim Index_Team As Integer = Team_In_Slot(Slot)
        If Index_Team < 0 Then Exit Sub

        ' A new teams window is created each time and passed to CheckMdiChildren.
        Dim New_Teams_Form As New Teams_2014_Form
        ' Select_A_Team is then called through Parametres_Generaux.Teams_Form, not New_Teams_Form,
        ' so it acts on whichever window that shared field refers to after this call.
        Parametres_Generaux.Main_Form.CheckMdiChildren(New_Teams_Form)
        ' The team list of the first mode follows Order_Base.
        Parametres_Generaux.Teams_Form.Select_A_Team(CInt(Main_Form.Table_Teams_2014.Rows(Index_Team)("Order_Base")))
    End Sub

    ''' <summary>
    ''' Each of the three menu entries opens one slot: 1, 2 or 3.
    ''' </summary>
    Private Sub EditTeam1_ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditTeam1_ToolStripMenuItem.Click
        Edit_Team(1)
    End Sub

    Private Sub ContextMenuStrip_Edit_Teams2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContextMenuStrip_Edit_Teams2.Click
        Edit_Team(2)
    End Sub

    Private Sub ContextMenuStrip_Edit_Teams3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContextMenuStrip_Edit_Teams3.Click
        Edit_Team(3)
    End Sub

#End Region

#Region "Menus"

    Private Sub ToolStripButton_Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton_Refresh.Click
        ' AfficherListPlayer keeps the list position.
        AfficherListPlayer()
        ToolStripStatusLabel1.Text = "Players list refreshed"
    End Sub

    ''' <summary>
    ''' Copies the PES 2013 player chosen with Copy in the PES 2013 import window into the player
    ''' shown, through the import options.
    ''' </summary>
    Private Sub PastePES2013PlayerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PastePES2013PlayerToolStripMenuItem.Click
        ' The destination is the row behind the current list position. With no player shown,
        ' nothing is pasted.
        Dim Dest As Integer = Selected_Player_Index()
        If Dest < 0 Then Exit Sub

        ' PES2013_Player_Copy tells whether a player was copied, and Index_Copy_Player_2013 picks
        ' that player from players_OF2013.
        If PES2013_Player_Copy = True Then
            ' The list position is kept before the list is rebuilt. It is set again only if the
            ' rebuilt list is still long enough.
            Dim player As Integer = ToolStripListPlayer.SelectedIndex
            ' LireDataPlayer_2013 writes the copied data into row Dest.
            LireDataPlayer_2013(Dest, Parametres_2013.players_OF2013(Index_Copy_Player_2013))
            AfficherListPlayer()
            MessageBox.Show("OK !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            If player < ToolStripListPlayer.Items.Count Then ToolStripListPlayer.SelectedIndex = player
        Else
            MessageBox.Show("No player datas selected to copy !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Copies the PES values of the player shown in the open FIFA 14 converter into the player shown
    ''' here, once a player has been copied there.
    ''' </summary>
    Private Sub PastePlayerFifa14ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PastePlayerFifa14ToolStripMenuItem.Click
        Dim Dest As Integer = Selected_Player_Index()
        If Dest < 0 Then Exit Sub

        ' Main_Form's MDI children are searched for an open converter. If several are open, the
        ' last one found is used.
        Dim Fifa As FIFA_Converter_2014_Form = Nothing
        For Each child As System.Windows.Forms.Form In Main_Form.MdiChildren
            If TypeOf child Is FIFA_Converter_2014_Form Then Fifa = CType(child, FIFA_Converter_2014_Form)
        Next

        ' The paste needs both the copy flag and an open converter.
        If FIFA_Player_Copy = False Or Fifa Is Nothing Then
            MessageBox.Show("No player datas selected to copy !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' The list position is saved so the player can be selected again after the rebuild, as in
        ' the PES 2013 paste.
        Dim player As Integer = ToolStripListPlayer.SelectedIndex
        Dim Player_Row As DataRow = Main_Form.Table_Players_2014.Rows(Dest)

        ' The converter fields are copied straight into the row. ID, nationality, callname and the
        ' motion values are left untouched.
        Player_Row("Name") = Fifa.Text_PES_Name.Text
        Player_Row("Shirt_Name") = Fifa.TextBox_PES_Shirt_Name.Text
        Player_Row("Age") = Fifa.NUDAge.Value
        Player_Row("Height") = Fifa.NUDTaille.Value
        Player_Row("Weight") = Fifa.NUDPoids.Value
        Player_Row("Stronger_Foot") = Fifa.ComboPiedFort.Text
        Player_Row("Registered_Position") = Fifa.ComboPosEnreg.Text
        Player_Row("GK") = Fifa.ComboBox_GK.Text
        Player_Row("CB") = Fifa.ComboBox_CB.Text
        Player_Row("LB") = Fifa.ComboBox_LB.Text
        Player_Row("RB") = Fifa.ComboBox_RB.Text
        Player_Row("DMF") = Fifa.ComboBox_DMF.Text
        Player_Row("CMF") = Fifa.ComboBox_CMF.Text
        Player_Row("LMF") = Fifa.ComboBox_LMF.Text
        Player_Row("RMF") = Fifa.ComboBox_RMF.Text
        Player_Row("AMF") = Fifa.ComboBox_AMF.Text
        Player_Row("LWF") = Fifa.ComboBox_LWF.Text
        Player_Row("RWF") = Fifa.ComboBox_RWF.Text
        Player_Row("SS") = Fifa.ComboBox_SS.Text
        Player_Row("CF") = Fifa.ComboBox_CF.Text

        Player_Row("Attacking_Prowess") = Fifa.NUD_Attacking_Prowess.Value
        Player_Row("Ball_Control") = Fifa.NUD_Ball_Control.Value
        Player_Row("Dribbling") = Fifa.NUD_Dribbling.Value
        Player_Row("Low_Pass") = Fifa.NUD_Low_Pass.Value
        Player_Row("Lofted_Pass") = Fifa.NUD_Lofted_Pass.Value
        Player_Row("Finishing") = Fifa.NUD_Finishing.Value
        Player_Row("Place_Kicking") = Fifa.NUD_Place_Kicking.Value
        Player_Row("Controlled_Spin") = Fifa.NUD_Controlled_Spin.Value
        Player_Row("Header") = Fifa.NUD_Header.Value
        Player_Row("Defensive_Prowess") = Fifa.NUD_Defensive_Prowess.Value
        Player_Row("Ball_Winning") = Fifa.NUD_Ball_Winning.Value
        Player_Row("Kicking_Power") = Fifa.NUD_Kicking_Power.Value
        Player_Row("Speed") = Fifa.NUD_Speed.Value
        Player_Row("Explosive_Power") = Fifa.NUD_Explosive_Power.Value
        Player_Row("Body_Balance") = Fifa.NUD_Body_Balance.Value
        Player_Row("Jump") = Fifa.NUD_Jump.Value
        Player_Row("Goalkeeping") = Fifa.NUD_Goalkeeping.Value
        Player_Row("Saving") = Fifa.NUD_Saving.Value
        Player_Row("Tenacity") = Fifa.NUD_Tenacity.Value
        Player_Row("Stamina") = Fifa.NUD_Stamina.Value
        Player_Row("Form") = Fifa.NUD_Form.Value
        Player_Row("Injury_Resistance") = Fifa.NUD_Injury_Resistance.Value
        Player_Row("Weak_Foot_Usage") = Fifa.NUD_Weak_Foot_Usage.Value
        Player_Row("Weak_Foot_Accuracy") = Fifa.NUD_Weak_Foot_Acc.Value
        ' Playing style is stored as the converter's list position, the form in which
        ' Afficher_Player reads it back.
        Player_Row("Playing_Styles") = Fifa.ComboBox_Playing_Styles.SelectedIndex

        ' Each skill flag is the state of the matching converter check box.
        Player_Row("Trickster") = Fifa.CheckEdit_Trickster.Checked
        Player_Row("Mazing_Run") = Fifa.CheckEdit_Mazing_Run.Checked
        Player_Row("Speeding_Bullet") = Fifa.CheckEdit_Speeding_Bullet.Checked
        Player_Row("Incisive_Run") = Fifa.CheckEdit_Incisive_Run.Checked
        Player_Row("Long_Ball_Expert") = Fifa.CheckEdit_Long_Ball_Expert.Checked
        Player_Row("Early_Cross") = Fifa.CheckEdit_Early_Cross.Checked
        Player_Row("Long_Ranger") = Fifa.CheckEdit_Long_Ranger.Checked
        Player_Row("Scissors_Feint") = Fifa.CheckEdit_Scissors_Feint.Checked
        Player_Row("Flip_Flap") = Fifa.CheckEdit_Flip_Flap.Checked
        Player_Row("Marseille_Turn") = Fifa.CheckEdit_Marseille_Turn.Checked
        Player_Row("Sombrero") = Fifa.CheckEdit_Sombrero.Checked
        Player_Row("Precise_Touch") = Fifa.CheckEdit_Precise_Touch.Checked
        Player_Row("Long_Range_Drive") = Fifa.CheckEdit_Long_Range_Drive.Checked
        Player_Row("Knuckle_Shot") = Fifa.CheckEdit_Knuckle_Shot.Checked
        Player_Row("Acrobatic_Finishing") = Fifa.CheckEdit_Acrobatic_Finishing.Checked
        Player_Row("First_Time_Shot") = Fifa.CheckEdit_First_Time_Shot.Checked
        Player_Row("One_Touch_Pass") = Fifa.CheckEdit_One_Touch_Pass.Checked
        Player_Row("Weighted_Pass") = Fifa.CheckEdit_Weighted_Pass.Checked
        Player_Row("Pinpoint_Crossing") = Fifa.CheckEdit_Pinpoint_Crossing.Checked
        Player_Row("Outside_Curler") = Fifa.CheckEdit_Outside_Curler.Checked
        Player_Row("Low_Punt_Trajectory") = Fifa.CheckEdit_Low_Punt_Trajectory.Checked
        Player_Row("Long_Throw") = Fifa.CheckEdit_Long_Throw.Checked
        Player_Row("GK_Long_Throw") = Fifa.CheckEdit_GK_Long_Throw.Checked
        Player_Row("Man_Marking") = Fifa.CheckEdit_Man_Marking.Checked
        Player_Row("Track_Back") = Fifa.CheckEdit_Track_Back.Checked
        Player_Row("Captaincy") = Fifa.CheckEdit_Captaincy.Checked
        Player_Row("Super_Sub") = Fifa.CheckEdit_Super_Sub.Checked

        ' The list is rebuilt to show the new values, then the saved position is selected again
        ' when it still exists.
        AfficherListPlayer()
        MessageBox.Show("OK !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        If player < ToolStripListPlayer.Items.Count Then ToolStripListPlayer.SelectedIndex = player
    End Sub

    ''' <summary>
    ''' Gives back their real names to the players that the Konami database marks as fakes.
    ''' </summary>
    Private Sub RemoveFakePlayersNamesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveFakePlayersNamesToolStripMenuItem.Click
        ' The reference view keeps only fake players that have a real name, sorted by ID so that
        ' Find can search it.
        Dim dvReference As New DataView(Main_Form.Table_PES_Players_Database_2014)
        dvReference.RowFilter = "Fake = True and Real_Name <> ''"
        dvReference.Sort = "ID ASC"

        Dim Find As Integer
        Dim Real_Name As String
        Dim Count As Integer = 0

        ' Every player row is looked up by its ID. Rows whose ID is not in the view keep their
        ' names.
        For i As Integer = 0 To Main_Form.Table_Players_2014.Rows.Count - 1
            Find = dvReference.Find(Main_Form.Table_Players_2014.Rows(i)("ID"))
            If Find >= 0 Then
                Real_Name = CStr(dvReference(Find)("Real_Name"))
                Main_Form.Table_Players_2014.Rows(i)("Name") = Real_Name
                ' The shirt name is the real name in capitals, so a Real_Name of abc def gives ABC
                ' DEF.
                Main_Form.Table_Players_2014.Rows(i)("Shirt_Name") = Real_Name.ToUpper
                ' Count counts every row renamed in this run, including rows that already held the
                ' real name.
                Count += 1
            End If
        Next

        ' The list is rebuilt before the message, so the new names show when it appears.
        AfficherListPlayer()
        MessageBox.Show(Count & " fakes players have been renamed by their originals names !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub LockedPlayersManagerToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LockedPlayersManagerToolStripMenuItem.Click
        ' Show opens the form modeless, so this window stays usable.
        Add_Players_Manager_2013.Show()
    End Sub

    Private Sub LoadPlayersAppearanceAndAccessoriesToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LoadPlayersAppearanceAndAccessoriesToolStripMenuItem.Click
        ' The appearance data is read first, and then the list is rebuilt from the table.
        Read_data_players_appearance_OF()
        AfficherListPlayer()
        ToolStripStatusLabel1.Text = "Players Appearance and Accessories loaded"
    End Sub

    ''' <summary>
    ''' Creates as many new players as asked, each as Create New Player does, until the pool of
    ''' edited player IDs is full.
    ''' </summary>
    Private Sub GeneratePlayersToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles GeneratePlayersToolStripMenuItem1.Click
        ' Cancel or an empty answer gives a string that is not numeric, so nothing is generated.
        Dim Answer As String = InputBox("Number of players to generate :", "PEES Info", "1")
        If Not IsNumeric(Answer) Then Exit Sub

        Dim dv As New DataView(Main_Form.Table_Players_2014)
        ' The range from 1048576 to 1048735 holds 160 IDs, so a count of 160 means every ID in it
        ' is used.
        dv.RowFilter = "ID >= 1048576 and ID <= 1048735"
        Dim Generated As Integer = 0

        ' CInt rounds a decimal answer, so 2.5 becomes 2. An answer of 0 or a negative number
        ' makes no pass.
        For i As Integer = 1 To CInt(Answer)
            ' The view follows rows added to the table, so each new player whose ID falls in the
            ' range raises the count before the next pass.
            If dv.Count >= 160 Then Exit For
            ' Each pass runs the Create New Player handler with this click's sender and arguments.
            CreateNewPlayerToolStripMenuItem_Click(sender, e)
            ' Generated counts handler calls, so the status line shows how many passes ran.
            Generated += 1
        Next

        ToolStripStatusLabel1.Text = Generated & " players generated"
    End Sub

#End Region

End Class
