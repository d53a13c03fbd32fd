' Fills the player editor's controls from one row of Main_Form.Table_Players_2014, chosen by its
' row index SI. It covers the accessory and appearance controls, up to three team slots, and a
' picture for the registered position. The accessory and appearance displays both pass the row's
' ID to Find_Player_Index_Appearance_Reverse_2014. They copy column values into controls only when
' that call returns a non-empty string; otherwise they just reset a mode combo to its first entry.
' The team display turns the row's four team IDs into row indexes of Main_Form.Table_Teams_2014
' and stores them in the form fields idteam to idteam4 and Sum. It then uses the set of teams
' found to decide which team goes into which of the three slots. The position display reads the
' text of ComboPosEnreg rather than the row, so that combo must already hold the player's position
' when it is called.
Partial Public Class Players_2014_Form
    Inherits System.Windows.Forms.Form

#Region "Afficher_teams"
    Private Sub Afficher_Player_Accessories(ByVal SI As Integer)
        ' The lookup uses the row's ID. An empty string means the player has no accessory data of
        ' its own, and only the mode combo changes. Every other accessory control keeps whatever
        ' the previously shown player left in it.
        Select Case Find_Player_Index_Appearance_Reverse_2014(Main_Form.Table_Players_2014.Rows(SI)("ID"))
            Case Is = "" : ComboBox_Accessories_Mode.SelectedIndex = 0
            Case Else
                ' Index 1 marks the player as having its own accessory settings, and every column
                ' below is then copied into its control.
                ComboBox_Accessories_Mode.SelectedIndex = 1
                ' Boots
                Dim DView As New DataView(Main_Form.Table_Boots_2014)
                ' DataView.Find searches on the sort key, so the view must be sorted on ID before
                ' the lookup; Find throws when the view has no sort order.
                DView.Sort = "ID"
                ' Find returns the position in the sorted view of the boots row whose ID equals
                ' the player's Boots value, or -1 when no row has that ID.
                Dim FFindBoots As Integer = DView.Find(Main_Form.Table_Players_2014.Rows(SI).Item("Boots"))
                If FFindBoots < 0 Then
                    ' An unknown boots ID selects the last entry of the list. For example, with 20
                    ' entries and a Boots value absent from the table, FFindBoots is -1 and the
                    ' index becomes 19.
                    ComboBox_Boots_Player.SelectedIndex = ComboBox_Boots_Player.Items.Count - 1
                Else
                    ' The combo index comes from the Index column of the found boots row, not from
                    ' its position in the view, so that column has to match the order of the
                    ' combo's items.
                    ComboBox_Boots_Player.SelectedIndex = DView.Item(FFindBoots)("Index")
                End If
                ' The wristband is set by assigning the stored value to Text, not by index as the
                ' neighbouring combos are.
                ComboBox_Wristband.Text = Main_Form.Table_Players_2014.Rows(SI).Item("Wristband")
                'Controleur Bracelets
                ComboBox_CWBR.SelectedIndex = Main_Form.Table_Players_2014.Rows(SI).Item("CWBR")
                ' Each SelectedIndex assignment in this block takes the stored number as a list
                ' position. A stored value outside 0 to the item count minus one makes the
                ' ComboBox throw ArgumentOutOfRangeException. The check boxes take their column
                ' value converted to Boolean, and FaceMode goes into Text as a string.
                ComboBox_CWBL.SelectedIndex = Main_Form.Table_Players_2014.Rows(SI).Item("CWBL")
                'Gants
                CheckBox_Gloves.Checked = Main_Form.Table_Players_2014.Rows(SI).Item("Gloves")
                'Caleçons
                CheckBox_Undershorts.Checked = Main_Form.Table_Players_2014.Rows(SI).Item("UnderShort")
                'Adhesive Tape
                CheckBox_Tape.Checked = Main_Form.Table_Players_2014.Rows(SI).Item("Tape")
                'Manches
                ComboBox_Sleeves.SelectedIndex = Main_Form.Table_Players_2014.Rows(SI).Item("UniformSleeves")
                'Pan d'uninforme
                ComboBox_Shirttail.SelectedIndex = Main_Form.Table_Players_2014.Rows(SI).Item("Untucked")
                'Longueur de la chaussette
                ComboBox_Sock_Length.SelectedIndex = Main_Form.Table_Players_2014.Rows(SI).Item("UniformSocks")
                'Maillots sous les manches
                ComboBox_Long_Sleeved_Inners.SelectedIndex = Main_Form.Table_Players_2014.Rows(SI).Item("Inners")
                'Lunettes
                ComboBox_Spectacles.SelectedIndex = Main_Form.Table_Players_2014.Rows(SI).Item("Spectacles")
                'Spectacles_Bandana
                ComboBox_Spectacles_Colour.SelectedIndex = Main_Form.Table_Players_2014.Rows(SI).Item("Spectacles_Color")
                'Signes distinctifs 
                ComboBox_Face_Mode.Text = Main_Form.Table_Players_2014.Rows(SI).Item("FaceMode").ToString
        End Select
    End Sub

    Private Sub Afficher_Player_Appearance(ByVal SI As Integer)
        ' The gate is the same lookup as in the accessory display. With an empty result only the
        ' face mode combo is reset to its first entry, and the numeric controls below keep the
        ' previous player's values.
        Select Case Find_Player_Index_Appearance_Reverse_2014(Main_Form.Table_Players_2014.Rows(SI)("ID"))
            Case Is = "" : ComboBox_Face_Mode.SelectedIndex = 0
            ' Each NumericUpDown below is set straight from its column. A stored value outside
            ' that control's Minimum to Maximum range throws ArgumentOutOfRangeException, so the
            ' controls' ranges must cover every value the table can hold.
            Case Else
                ' The face mode is chosen here as the list item equal to the stored value's text,
                ' whereas the accessory display assigns the same value to Text.
                ComboBox_Face_Mode.SelectedItem = Main_Form.Table_Players_2014.Rows(SI).Item("FaceMode").ToString
                'Couleur de la peau
                NUD_Skin_Color.Value = Main_Form.Table_Players_2014.Rows(SI).Item("SkinColor")
                'Type de peau
                NUD_Skin_Type.Value = Main_Form.Table_Players_2014.Rows(SI).Item("SkinTexture")
                'Rides
                NUD_Wrinkles.Value = Main_Form.Table_Players_2014.Rows(SI).Item("Wrinkles")
                'Luminosité des yeux
                NUD_Eye_Brightness.Value = Main_Form.Table_Players_2014.Rows(SI).Item("Eyes_Color1")
                'Couleur de la pupille
                NUD_Iris_Color.Value = Main_Form.Table_Players_2014.Rows(SI).Item("Eyes_Color2")
        End Select
    End Sub

    ''' <summary>
    ''' Shows at most three teams, in the fixed priority club, national team, classic, then Other.
    ''' Found teams move up to fill the earliest slots, so a slot is not tied to one kind of team;
    ''' its number box always shows the shirt number column that belongs to the team placed in it.
    ''' </summary>
    Private Sub Afficher_Players_Teams(ByVal SI As Integer)

        ' The four team columns of the player row each hold a team ID, not a row index.
        Dim Team_Club As Integer = Main_Form.Table_Players_2014.Rows(SI)("Team")
        Dim Team_NatSel As Integer = Main_Form.Table_Players_2014.Rows(SI)("SelNat")
        Dim Team_Classic As Integer = Main_Form.Table_Players_2014.Rows(SI)("Classic")
        Dim Team_UCL As Integer = Main_Form.Table_Players_2014.Rows(SI)("Other")

        ' Each ID is turned into a row index of Table_Teams_2014, and the code treats any negative
        ' result as no team. These are form fields, not locals, so the indexes and Sum stay set
        ' after the call.
        idteam = Find_IndexTeam_With_Order_Base(Team_Club)
        idteam2 = Find_IndexTeam_With_Order_Base(Team_NatSel)
        idteam3 = Find_IndexTeam_With_Order_Base(Team_Classic)
        idteam4 = Find_IndexTeam_With_Order_Base(Team_UCL)

        Dim A As Integer = 0
        Dim B As Integer = 0
        Dim C As Integer = 0
        Dim D As Integer = 0

        ' Each team found adds its own power of two: club 1, national 2, classic 4, Other 8. The
        ' sum therefore records exactly which teams exist; for example, a club and a classic team
        ' give 1 + 4 = 5.
        If idteam >= 0 Then : A = 1 : Else : A = 0 : End If
        If idteam2 >= 0 Then : B = 2 : Else : B = 0 : End If
        If idteam3 >= 0 Then : C = 4 : Else : C = 0 : End If
        If idteam4 >= 0 Then : D = 8 : Else : D = 0 : End If

        Sum = A + B + C + D
        ' Each case writes the teams it has in club, national, classic, Other order, lowest weight
        ' first. Logos come from Afficher_Logos_Panel_Team1 to 3 with the same team row index, and
        ' an edit menu is enabled exactly when its slot is filled.
        Select Case Sum

            ' Sum 1, club only. Slot one shows the Teamname1 text and NumeroClub. Slots two and
            ' three are blanked and their logos removed, so nothing from the previous player stays
            ' on screen.
            Case Is = 1
                TextBox_Team1.Text = Main_Form.Table_Teams_2014.Rows(idteam)("Teamname1").ToString
                TextBox_Nb_Team1.Text = Main_Form.Table_Players_2014.Rows(SI).Item("NumeroClub")
                Afficher_Logos_Panel_Team1(idteam)
                TextBox_Team2.Text = ""
                TextBox_Nb_Team2.Text = ""
                Panel_Team2.BackgroundImage = Nothing
                TextBox_Team3.Text = ""
                TextBox_Nb_Team3.Text = ""
                Panel_Team3.BackgroundImage = Nothing
                ContextMenuStrip_Edit_Teams1.Enabled = True
                ContextMenuStrip_Edit_Teams2.Enabled = False
                ContextMenuStrip_Edit_Teams3.Enabled = False
            ' Sum 2: the national team alone goes to slot one, with NumeroSelNat as its number.
            Case Is = 2
                TextBox_Team1.Text = Main_Form.Table_Teams_2014.Rows(idteam2)("Teamname1").ToString
                TextBox_Nb_Team1.Text = Main_Form.Table_Players_2014.Rows(SI).Item("NumeroSelNat")
                Afficher_Logos_Panel_Team1(idteam2)
                TextBox_Team2.Text = ""
                TextBox_Nb_Team2.Text = ""
                Panel_Team2.BackgroundImage = Nothing
                TextBox_Team3.Text = ""
                TextBox_Nb_Team3.Text = ""
                Panel_Team3.BackgroundImage = Nothing
                ContextMenuStrip_Edit_Teams1.Enabled = True
                ContextMenuStrip_Edit_Teams2.Enabled = False
                ContextMenuStrip_Edit_Teams3.Enabled = False
            ' Sum 4: the classic team alone goes to slot one, numbered from NumeroClassic.
            Case Is = 4
                TextBox_Team1.Text = Main_Form.Table_Teams_2014.Rows(idteam3)("Teamname1").ToString
                TextBox_Nb_Team1.Text = Main_Form.Table_Players_2014.Rows(SI).Item("NumeroClassic")
                Afficher_Logos_Panel_Team1(idteam3)
                TextBox_Team2.Text = ""
                TextBox_Nb_Team2.Text = ""
                Panel_Team2.BackgroundImage = Nothing
                TextBox_Team3.Text = ""
                TextBox_Nb_Team3.Text = ""
                Panel_Team3.BackgroundImage = Nothing
                ContextMenuStrip_Edit_Teams1.Enabled = True
                ContextMenuStrip_Edit_Teams2.Enabled = False
                ContextMenuStrip_Edit_Teams3.Enabled = False
            ' Sum 8: the Other team alone goes to slot one, numbered from Numero_Other.
            Case Is = 8
                TextBox_Team1.Text = Main_Form.Table_Teams_2014.Rows(idteam4)("Teamname1").ToString
                TextBox_Nb_Team1.Text = Main_Form.Table_Players_2014.Rows(SI).Item("Numero_Other")
                Afficher_Logos_Panel_Team1(idteam4)
                TextBox_Team2.Text = ""
                TextBox_Nb_Team2.Text = ""
                Panel_Team2.BackgroundImage = Nothing
                TextBox_Team3.Text = ""
                TextBox_Nb_Team3.Text = ""
                Panel_Team3.BackgroundImage = Nothing
                ContextMenuStrip_Edit_Teams1.Enabled = True
                ContextMenuStrip_Edit_Teams2.Enabled = False
                ContextMenuStrip_Edit_Teams3.Enabled = False


            ' Sums 3, 5, 9, 6, 10 and 12 are the two-team pairs, and the lower-weight team takes
            ' slot one. For 3 the club is in slot one and the national team in slot two, and only
            ' slot three is cleared.
            Case Is = 3

                TextBox_Team1.Text = Main_Form.Table_Teams_2014.Rows(idteam)("Teamname1").ToString
                TextBox_Nb_Team1.Text = Main_Form.Table_Players_2014.Rows(SI).Item("NumeroClub")
                Afficher_Logos_Panel_Team1(idteam)
                TextBox_Team2.Text = Main_Form.Table_Teams_2014.Rows(idteam2)("Teamname1").ToString
                TextBox_Nb_Team2.Text = Main_Form.Table_Players_2014.Rows(SI).Item("NumeroSelNat")
                Afficher_Logos_Panel_Team2(idteam2)
                TextBox_Team3.Text = ""
                TextBox_Nb_Team3.Text = ""
                Panel_Team3.BackgroundImage = Nothing
                ContextMenuStrip_Edit_Teams1.Enabled = True
                ContextMenuStrip_Edit_Teams2.Enabled = True
                ContextMenuStrip_Edit_Teams3.Enabled = False
            ' Sum 5 = club (1) + classic (4), so the classic team sits in slot two with
            ' NumeroClassic.
            Case Is = 5

                TextBox_Team1.Text = Main_Form.Table_Teams_2014.Rows(idteam)("Teamname1").ToString
                TextBox_Nb_Team1.Text = Main_Form.Table_Players_2014.Rows(SI).Item("NumeroClub")
                Afficher_Logos_Panel_Team1(idteam)
                TextBox_Team2.Text = Main_Form.Table_Teams_2014.Rows(idteam3)("Teamname1").ToString
                TextBox_Nb_Team2.Text = Main_Form.Table_Players_2014.Rows(SI).Item("NumeroClassic")
                Afficher_Logos_Panel_Team2(idteam3)
                TextBox_Team3.Text = ""
                TextBox_Nb_Team3.Text = ""
                Panel_Team3.BackgroundImage = Nothing
                ContextMenuStrip_Edit_Teams1.Enabled = True
                ContextMenuStrip_Edit_Teams2.Enabled = True
                ContextMenuStrip_Edit_Teams3.Enabled = False
            ' Sum 9 = club (1) + Other (8), so the Other team sits in slot two with Numero_Other.
            Case Is = 9

                TextBox_Team1.Text = Main_Form.Table_Teams_2014.Rows(idteam)("Teamname1").ToString
                TextBox_Nb_Team1.Text = Main_Form.Table_Players_2014.Rows(SI).Item("NumeroClub")
                Afficher_Logos_Panel_Team1(idteam)
                TextBox_Team2.Text = Main_Form.Table_Teams_2014.Rows(idteam4)("Teamname1").ToString
                TextBox_Nb_Team2.Text = Main_Form.Table_Players_2014.Rows(SI).Item("Numero_Other")
                Afficher_Logos_Panel_Team2(idteam4)
                TextBox_Team3.Text = ""
                TextBox_Nb_Team3.Text = ""
                Panel_Team3.BackgroundImage = Nothing
                ContextMenuStrip_Edit_Teams1.Enabled = True
                ContextMenuStrip_Edit_Teams2.Enabled = True
                ContextMenuStrip_Edit_Teams3.Enabled = False
            ' Sum 6 = national (2) + classic (4); with no club, the national team moves up to slot
            ' one.
            Case Is = 6

                TextBox_Team1.Text = Main_Form.Table_Teams_2014.Rows(idteam2)("Teamname1").ToString
                TextBox_Nb_Team1.Text = Main_Form.Table_Players_2014.Rows(SI).Item("NumeroSelNat")
                Afficher_Logos_Panel_Team1(idteam2)
                TextBox_Team2.Text = Main_Form.Table_Teams_2014.Rows(idteam3)("Teamname1").ToString
                TextBox_Nb_Team2.Text = Main_Form.Table_Players_2014.Rows(SI).Item("NumeroClassic")
                Afficher_Logos_Panel_Team2(idteam3)
                TextBox_Team3.Text = ""
                TextBox_Nb_Team3.Text = ""
                Panel_Team3.BackgroundImage = Nothing
                ContextMenuStrip_Edit_Teams1.Enabled = True
                ContextMenuStrip_Edit_Teams2.Enabled = True
                ContextMenuStrip_Edit_Teams3.Enabled = False
            ' Sum 10 = national (2) + Other (8).
            Case Is = 10

                TextBox_Team1.Text = Main_Form.Table_Teams_2014.Rows(idteam2)("Teamname1").ToString
                TextBox_Nb_Team1.Text = Main_Form.Table_Players_2014.Rows(SI).Item("NumeroSelNat")
                Afficher_Logos_Panel_Team1(idteam2)
                TextBox_Team2.Text = Main_Form.Table_Teams_2014.Rows(idteam4)("Teamname1").ToString
                TextBox_Nb_Team2.Text = Main_Form.Table_Players_2014.Rows(SI).Item("Numero_Other")
                Afficher_Logos_Panel_Team2(idteam4)
                TextBox_Team3.Text = ""
                TextBox_Nb_Team3.Text = ""
                Panel_Team3.BackgroundImage = Nothing
                ContextMenuStrip_Edit_Teams1.Enabled = True
                ContextMenuStrip_Edit_Teams2.Enabled = True
                ContextMenuStrip_Edit_Teams3.Enabled = False

            ' Sum 12 = classic (4) + Other (8), the only pair where slot one holds the classic
            ' team.
            Case Is = 12

                TextBox_Team1.Text = Main_Form.Table_Teams_2014.Rows(idteam3)("Teamname1").ToString
                TextBox_Nb_Team1.Text = Main_Form.Table_Players_2014.Rows(SI).Item("NumeroClassic")
                Afficher_Logos_Panel_Team1(idteam3)
                TextBox_Team2.Text = Main_Form.Table_Teams_2014.Rows(idteam4)("Teamname1").ToString
                TextBox_Nb_Team2.Text = Main_Form.Table_Players_2014.Rows(SI).Item("Numero_Other")
                Afficher_Logos_Panel_Team2(idteam4)
                TextBox_Team3.Text = ""
                TextBox_Nb_Team3.Text = ""
                Panel_Team3.BackgroundImage = Nothing
                ContextMenuStrip_Edit_Teams1.Enabled = True
                ContextMenuStrip_Edit_Teams2.Enabled = True
                ContextMenuStrip_Edit_Teams3.Enabled = False

            ' With three teams, all slots are filled and all three menus are enabled. With all four
            ' (15), the first three are shown, as for 7.
            Case Is = 7, 15

                TextBox_Team1.Text = Main_Form.Table_Teams_2014.Rows(idteam)("Teamname1").ToString
                TextBox_Nb_Team1.Text = Main_Form.Table_Players_2014.Rows(SI).Item("NumeroClub")
                Afficher_Logos_Panel_Team1(idteam)
                TextBox_Team2.Text = Main_Form.Table_Teams_2014.Rows(idteam2)("Teamname1").ToString
                TextBox_Nb_Team2.Text = Main_Form.Table_Players_2014.Rows(SI).Item("NumeroSelNat")
                Afficher_Logos_Panel_Team2(idteam2)
                TextBox_Team3.Text = Main_Form.Table_Teams_2014.Rows(idteam3)("Teamname1").ToString
                TextBox_Nb_Team3.Text = Main_Form.Table_Players_2014.Rows(SI).Item("NumeroClassic")
                Afficher_Logos_Panel_Team3(idteam3)
                ContextMenuStrip_Edit_Teams1.Enabled = True
                ContextMenuStrip_Edit_Teams2.Enabled = True
                ContextMenuStrip_Edit_Teams3.Enabled = True
            ' Sum 11 = club + national + Other, so the Other team fills slot three with
            ' Numero_Other. As in every three-team case, no panel is set to Nothing because all
            ' three logo calls replace them.
            Case Is = 11

                TextBox_Team1.Text = Main_Form.Table_Teams_2014.Rows(idteam)("Teamname1").ToString
                TextBox_Nb_Team1.Text = Main_Form.Table_Players_2014.Rows(SI).Item("NumeroClub")
                Afficher_Logos_Panel_Team1(idteam)
                TextBox_Team2.Text = Main_Form.Table_Teams_2014.Rows(idteam2)("Teamname1").ToString
                TextBox_Nb_Team2.Text = Main_Form.Table_Players_2014.Rows(SI).Item("NumeroSelNat")
                Afficher_Logos_Panel_Team2(idteam2)
                TextBox_Team3.Text = Main_Form.Table_Teams_2014.Rows(idteam4)("Teamname1").ToString
                TextBox_Nb_Team3.Text = Main_Form.Table_Players_2014.Rows(SI).Item("Numero_Other")
                Afficher_Logos_Panel_Team3(idteam4)
                ContextMenuStrip_Edit_Teams1.Enabled = True
                ContextMenuStrip_Edit_Teams2.Enabled = True
                ContextMenuStrip_Edit_Teams3.Enabled = True
            ' Sum 13 = club + classic + Other, so the classic team shifts into slot two.
            Case Is = 13

                TextBox_Team1.Text = Main_Form.Table_Teams_2014.Rows(idteam)("Teamname1").ToString
                TextBox_Nb_Team1.Text = Main_Form.Table_Players_2014.Rows(SI).Item("NumeroClub")
                Afficher_Logos_Panel_Team1(idteam)
                TextBox_Team2.Text = Main_Form.Table_Teams_2014.Rows(idteam3)("Teamname1").ToString
                TextBox_Nb_Team2.Text = Main_Form.Table_Players_2014.Rows(SI).Item("NumeroClassic")
                Afficher_Logos_Panel_Team2(idteam3)
                TextBox_Team3.Text = Main_Form.Table_Teams_2014.Rows(idteam4)("Teamname1").ToString
                TextBox_Nb_Team3.Text = Main_Form.Table_Players_2014.Rows(SI).Item("Numero_Other")
                Afficher_Logos_Panel_Team3(idteam4)
                ContextMenuStrip_Edit_Teams1.Enabled = True
                ContextMenuStrip_Edit_Teams2.Enabled = True
                ContextMenuStrip_Edit_Teams3.Enabled = True
            ' Sum 14 = national + classic + Other; without a club, each remaining team moves up
            ' one slot.
            Case Is = 14

                TextBox_Team1.Text = Main_Form.Table_Teams_2014.Rows(idteam2)("Teamname1").ToString
                TextBox_Nb_Team1.Text = Main_Form.Table_Players_2014.Rows(SI).Item("NumeroSelNat")
                Afficher_Logos_Panel_Team1(idteam2)
                TextBox_Team2.Text = Main_Form.Table_Teams_2014.Rows(idteam3)("Teamname1").ToString
                TextBox_Nb_Team2.Text = Main_Form.Table_Players_2014.Rows(SI).Item("NumeroClassic")
                Afficher_Logos_Panel_Team2(idteam3)
                TextBox_Team3.Text = Main_Form.Table_Teams_2014.Rows(idteam4)("Teamname1").ToString
                TextBox_Nb_Team3.Text = Main_Form.Table_Players_2014.Rows(SI).Item("Numero_Other")
                Afficher_Logos_Panel_Team3(idteam4)
                ContextMenuStrip_Edit_Teams1.Enabled = True
                ContextMenuStrip_Edit_Teams2.Enabled = True
                ContextMenuStrip_Edit_Teams3.Enabled = True
            ' Reached for a sum of 0, when no team was found. Every slot is blanked and every edit
            ' menu disabled.
            Case Else
                TextBox_Team1.Text = ""
                TextBox_Nb_Team1.Text = ""
                Panel_Team1.BackgroundImage = Nothing
                TextBox_Team2.Text = ""
                TextBox_Nb_Team2.Text = ""
                Panel_Team2.BackgroundImage = Nothing
                TextBox_Team3.Text = ""
                TextBox_Nb_Team3.Text = ""
                Panel_Team3.BackgroundImage = Nothing
                ContextMenuStrip_Edit_Teams1.Enabled = False
                ContextMenuStrip_Edit_Teams2.Enabled = False
                ContextMenuStrip_Edit_Teams3.Enabled = False
        End Select
    End Sub

    ''' <summary>
    ''' Shows the picture for the position code currently in ComboPosEnreg. Each listed code loads
    ''' Position_ followed by that code and .png from Ressources\Positions under the startup folder.
    ''' </summary>
    Private Sub Afficher_Position()
        Dim ChaineTemp As String = ComboPosEnreg.Text

        ' Any text that matches none of the thirteen codes, empty text included, runs no case and
        ' leaves the picture already in the box.
        Select Case ChaineTemp
            ' The load throws if the file is missing or is not a readable image, so every
            ' listed position needs its png in that folder.
            Case Is = "GK" : PictureBox_Registered_Position.BackgroundImage = StreamToImage(IO.File.ReadAllBytes(Application.StartupPath + "\Ressources\Positions\Position_GK.png"))
            Case Is = "CB" : PictureBox_Registered_Position.BackgroundImage = StreamToImage(IO.File.ReadAllBytes(Application.StartupPath + "\Ressources\Positions\Position_CB.png"))
            Case Is = "LB" : PictureBox_Registered_Position.BackgroundImage = StreamToImage(IO.File.ReadAllBytes(Application.StartupPath + "\Ressources\Positions\Position_LB.png"))
            Case Is = "RB" : PictureBox_Registered_Position.BackgroundImage = StreamToImage(IO.File.ReadAllBytes(Application.StartupPath + "\Ressources\Positions\Position_RB.png"))
            Case Is = "DMF" : PictureBox_Registered_Position.BackgroundImage = StreamToImage(IO.File.ReadAllBytes(Application.StartupPath + "\Ressources\Positions\Position_DMF.png"))
            Case Is = "CMF" : PictureBox_Registered_Position.BackgroundImage = StreamToImage(IO.File.ReadAllBytes(Application.StartupPath + "\Ressources\Positions\Position_CMF.png"))
            Case Is = "LMF" : PictureBox_Registered_Position.BackgroundImage = StreamToImage(IO.File.ReadAllBytes(Application.StartupPath + "\Ressources\Positions\Position_LMF.png"))
            Case Is = "RMF" : PictureBox_Registered_Position.BackgroundImage = StreamToImage(IO.File.ReadAllBytes(Application.StartupPath + "\Ressources\Positions\Position_RMF.png"))
            Case Is = "AMF" : PictureBox_Registered_Position.BackgroundImage = StreamToImage(IO.File.ReadAllBytes(Application.StartupPath + "\Ressources\Positions\Position_AMF.png"))
            Case Is = "LWF" : PictureBox_Registered_Position.BackgroundImage = StreamToImage(IO.File.ReadAllBytes(Application.StartupPath + "\Ressources\Positions\Position_LWF.png"))
            Case Is = "RWF" : PictureBox_Registered_Position.BackgroundImage = StreamToImage(IO.File.ReadAllBytes(Application.StartupPath + "\Ressources\Positions\Position_RWF.png"))
            Case Is = "SS" : PictureBox_Registered_Position.BackgroundImage = StreamToImage(IO.File.ReadAllBytes(Application.StartupPath + "\Ressources\Positions\Position_SS.png"))
            ' CF is the last code checked; a position outside this list gets no picture until it
            ' has both its own Case and its png in the folder.
            Case Is = "CF" : PictureBox_Registered_Position.BackgroundImage = StreamToImage(IO.File.ReadAllBytes(Application.StartupPath + "\Ressources\Positions\Position_CF.png"))
        End Select
    End Sub

#End Region


End Class
