' Shows the selected player's details on the import form: up to three team slots with name, shirt
' number and logo, a picture for the registered position, and a computed rating for each pitch
' position. The team display looks up the player's four team codes in the 2013 team table, encodes
' which lookups succeeded as a 4-bit sum, and picks the slot layout from that sum. The position
' display maps the position combo's text to an image file and enables the preferred-side combo
' only for side positions. The radar turns the stat fields into fourteen rating boxes, so those
' fields must already hold the current player's values when it is called.
Imports System.Drawing
Imports System.Windows.Forms
Imports PelsaVan.Parametres_Generaux
Imports PES2014Lib
Imports FreeImageAPI.Plugins
Imports FreeImageAPI
Imports FreeImageAPI.Metadata
Imports ComponentFactory.Krypton.Toolkit

Partial Public Class PES2013_Import_OF2_Form
    Inherits System.Windows.Forms.Form

#Region "Declaration des variables"

#Region "Declaration lie aux Clubs et aux Selections Nationales"


#End Region

#Region "Derive lies aux Poster Stats"

#End Region


#End Region


#Region "Procedures"


    ''' <summary>
    ''' Fills the three team slots for the player at row SI of Main_Form.Table_Players_2013, keeping
    ''' the priority order club, national side, classic, other and packing the found teams into the
    ''' first free slots.
    ''' </summary>
    Private Sub Afficher_Players_Teams(ByVal SI As Integer)

        ' The four team codes come straight from the player row. CInt throws if any of these cells
        ' holds DBNull, so the row must have all four columns filled.
        Dim Team As Integer = CInt(Main_Form.Table_Players_2013.Rows(SI).Item("Team"))
        Dim SelNat As Integer = CInt(Main_Form.Table_Players_2013.Rows(SI).Item("SelNat"))
        Dim Classic As Integer = CInt(Main_Form.Table_Players_2013.Rows(SI).Item("Classic"))
        Dim Other As Integer = CInt(Main_Form.Table_Players_2013.Rows(SI).Item("Other"))
        ' The lookup results go into form-level fields rather than locals. Each result is later
        ' used as a row index into Main_Form.Table_Teams_2013, and a negative result counts as not
        ' found.
        idteam = Find_IndexTeam_With_Order_Base_2013(Team)
        idteam2 = Find_IndexTeam_With_Order_Base_2013(SelNat)
        idteam3 = Find_IndexTeam_With_Order_Base_2013(Classic)
        idteam4 = Find_IndexTeam_With_Order_Base_2013(Other)

        Dim Step1 As Integer = 0
        Dim Step2 As Integer = 0
        Dim Step3 As Integer = 0
        Dim Step4 As Integer = 0

        ' Each found team adds a distinct power of two (club 1, national 2, classic 4, other 8),
        ' so every combination of found teams gives its own sum from 0 to 15.
        If idteam >= 0 Then
            Step1 = 1
        Else
            Step1 = 0
        End If

        If idteam2 >= 0 Then
            Step2 = 2
        Else
            Step2 = 0
        End If

        If idteam3 >= 0 Then
            Step3 = 4
        Else
            Step3 = 0
        End If

        If idteam4 >= 0 Then
            Step4 = 8
        Else
            Step4 = 0
        End If

        ' Example: club and classic found, national and other not, gives 1 + 0 + 4 + 0 = 5. Case 5
        ' then puts the club in slot 1 with NumeroClub, the classic team in slot 2 with
        ' NumeroClassic, and clears slot 3.
        Sum = Step1 + Step2 + Step3 + Step4

        Select Case Sum

            ' Single-team sums (1, 2, 4, 8) put that team in slot 1. Slot 1's logo panel is set by
            ' Afficher_Logos_Panel_Team1, while slots 2 and 3 have their text and background image
            ' cleared.
            Case Is = 1
                TextBox_Team1.Text = Main_Form.Table_Teams_2013.Rows(idteam).Item("Teamname1").ToString
                ' The shirt number column always matches the team shown in the slot: NumeroClub
                ' for the club, NumeroSelNat for the national side, NumeroClassic for the classic
                ' team and Numero_Other for the other team.
                TextBox_Nb_Team1.Text = CStr(Main_Form.Table_Players_2013.Rows(SI).Item("NumeroClub"))
                Afficher_Logos_Panel_Team1(idteam)
                TextBox_Team2.Text = ""
                TextBox_Nb_Team2.Text = ""
                Panel_Team2.BackgroundImage = Nothing
                TextBox_Team3.Text = ""
                TextBox_Nb_Team3.Text = ""
                Panel_Team3.BackgroundImage = Nothing
            Case Is = 2
                TextBox_Team1.Text = Main_Form.Table_Teams_2013.Rows(idteam2).Item("Teamname1").ToString
                TextBox_Nb_Team1.Text = CStr(Main_Form.Table_Players_2013.Rows(SI).Item("NumeroSelNat"))
                Afficher_Logos_Panel_Team1(idteam2)
                TextBox_Team2.Text = ""
                TextBox_Nb_Team2.Text = ""
                Panel_Team2.BackgroundImage = Nothing
                TextBox_Team3.Text = ""
                TextBox_Nb_Team3.Text = ""
                Panel_Team3.BackgroundImage = Nothing
            Case Is = 4
                TextBox_Team1.Text = Main_Form.Table_Teams_2013.Rows(idteam3).Item("Teamname1").ToString
                TextBox_Nb_Team1.Text = CStr(Main_Form.Table_Players_2013.Rows(SI).Item("NumeroClassic"))
                Afficher_Logos_Panel_Team1(idteam3)
                TextBox_Team2.Text = ""
                TextBox_Nb_Team2.Text = ""
                Panel_Team2.BackgroundImage = Nothing
                TextBox_Team3.Text = ""
                TextBox_Nb_Team3.Text = ""
                Panel_Team3.BackgroundImage = Nothing
            Case Is = 8
                TextBox_Team1.Text = Main_Form.Table_Teams_2013.Rows(idteam4).Item("Teamname1").ToString
                TextBox_Nb_Team1.Text = CStr(Main_Form.Table_Players_2013.Rows(SI).Item("Numero_Other"))
                Afficher_Logos_Panel_Team1(idteam4)
                TextBox_Team2.Text = ""
                TextBox_Nb_Team2.Text = ""
                Panel_Team2.BackgroundImage = Nothing
                TextBox_Team3.Text = ""
                TextBox_Nb_Team3.Text = ""
                Panel_Team3.BackgroundImage = Nothing
            ' Two-team sums (3, 5, 6, 9, 10, 12) put the lower-weighted team in slot 1 and the
            ' higher one in slot 2. Only slot 3 is cleared.
            Case Is = 3
                TextBox_Team1.Text = Main_Form.Table_Teams_2013.Rows(idteam).Item("Teamname1").ToString
                TextBox_Nb_Team1.Text = CStr(Main_Form.Table_Players_2013.Rows(SI).Item("NumeroClub"))
                Afficher_Logos_Panel_Team1(idteam)
                TextBox_Team2.Text = Main_Form.Table_Teams_2013.Rows(idteam2).Item("Teamname1").ToString
                TextBox_Nb_Team2.Text = CStr(Main_Form.Table_Players_2013.Rows(SI).Item("NumeroSelNat"))
                Afficher_Logos_Panel_Team2(idteam2)
                TextBox_Team3.Text = ""
                TextBox_Nb_Team3.Text = ""
                Panel_Team3.BackgroundImage = Nothing
            Case Is = 5
                TextBox_Team1.Text = Main_Form.Table_Teams_2013.Rows(idteam).Item("Teamname1").ToString
                TextBox_Nb_Team1.Text = CStr(Main_Form.Table_Players_2013.Rows(SI).Item("NumeroClub"))
                Afficher_Logos_Panel_Team1(idteam)
                TextBox_Team2.Text = Main_Form.Table_Teams_2013.Rows(idteam3).Item("Teamname1").ToString
                TextBox_Nb_Team2.Text = CStr(Main_Form.Table_Players_2013.Rows(SI).Item("NumeroClassic"))
                Afficher_Logos_Panel_Team2(idteam3)
                TextBox_Team3.Text = ""
                TextBox_Nb_Team3.Text = ""
                Panel_Team3.BackgroundImage = Nothing
            Case Is = 9
                TextBox_Team1.Text = Main_Form.Table_Teams_2013.Rows(idteam).Item("Teamname1").ToString
                TextBox_Nb_Team1.Text = CStr(Main_Form.Table_Players_2013.Rows(SI).Item("NumeroClub"))
                Afficher_Logos_Panel_Team1(idteam)
                TextBox_Team2.Text = Main_Form.Table_Teams_2013.Rows(idteam4).Item("Teamname1").ToString
                TextBox_Nb_Team2.Text = CStr(Main_Form.Table_Players_2013.Rows(SI).Item("Numero_Other"))
                Afficher_Logos_Panel_Team2(idteam4)
                TextBox_Team3.Text = ""
                TextBox_Nb_Team3.Text = ""
                Panel_Team3.BackgroundImage = Nothing
            Case Is = 6
                TextBox_Team1.Text = Main_Form.Table_Teams_2013.Rows(idteam2).Item("Teamname1").ToString
                TextBox_Nb_Team1.Text = CStr(Main_Form.Table_Players_2013.Rows(SI).Item("NumeroSelNat"))
                Afficher_Logos_Panel_Team1(idteam2)
                TextBox_Team2.Text = Main_Form.Table_Teams_2013.Rows(idteam3).Item("Teamname1").ToString
                TextBox_Nb_Team2.Text = CStr(Main_Form.Table_Players_2013.Rows(SI).Item("NumeroClassic"))
                Afficher_Logos_Panel_Team2(idteam3)
                TextBox_Team3.Text = ""
                TextBox_Nb_Team3.Text = ""
                Panel_Team3.BackgroundImage = Nothing
            Case Is = 10
                TextBox_Team1.Text = Main_Form.Table_Teams_2013.Rows(idteam2).Item("Teamname1").ToString
                TextBox_Nb_Team1.Text = CStr(Main_Form.Table_Players_2013.Rows(SI).Item("NumeroSelNat"))
                Afficher_Logos_Panel_Team1(idteam2)
                TextBox_Team2.Text = Main_Form.Table_Teams_2013.Rows(idteam4).Item("Teamname1").ToString
                TextBox_Nb_Team2.Text = CStr(Main_Form.Table_Players_2013.Rows(SI).Item("Numero_Other"))
                Afficher_Logos_Panel_Team2(idteam4)
                TextBox_Team3.Text = ""
                TextBox_Nb_Team3.Text = ""
                Panel_Team3.BackgroundImage = Nothing
            Case Is = 12
                TextBox_Team1.Text = Main_Form.Table_Teams_2013.Rows(idteam3).Item("Teamname1").ToString
                TextBox_Nb_Team1.Text = CStr(Main_Form.Table_Players_2013.Rows(SI).Item("NumeroClassic"))
                Afficher_Logos_Panel_Team1(idteam3)
                TextBox_Team2.Text = Main_Form.Table_Teams_2013.Rows(idteam4).Item("Teamname1").ToString
                TextBox_Nb_Team2.Text = CStr(Main_Form.Table_Players_2013.Rows(SI).Item("Numero_Other"))
                Afficher_Logos_Panel_Team2(idteam4)
                TextBox_Team3.Text = ""
                TextBox_Nb_Team3.Text = ""
                Panel_Team3.BackgroundImage = Nothing
            ' Three teams fill all slots. Sum 7 shows club, national and classic; other is absent.
            ' With all four (15), the same first three are shown.
            Case Is = 7, 15
                TextBox_Team1.Text = Main_Form.Table_Teams_2013.Rows(idteam).Item("Teamname1").ToString
                TextBox_Nb_Team1.Text = CStr(Main_Form.Table_Players_2013.Rows(SI).Item("NumeroClub"))
                Afficher_Logos_Panel_Team1(idteam)
                TextBox_Team2.Text = Main_Form.Table_Teams_2013.Rows(idteam2).Item("Teamname1").ToString
                TextBox_Nb_Team2.Text = CStr(Main_Form.Table_Players_2013.Rows(SI).Item("NumeroSelNat"))
                Afficher_Logos_Panel_Team2(idteam2)
                TextBox_Team3.Text = Main_Form.Table_Teams_2013.Rows(idteam3).Item("Teamname1").ToString
                TextBox_Nb_Team3.Text = CStr(Main_Form.Table_Players_2013.Rows(SI).Item("NumeroClassic"))
                Afficher_Logos_Panel_Team3(idteam3)
            ' Three-team sums 11, 13 and 14 fill all three slots in priority order, skipping
            ' whichever team was not found. For 11 the classic team is missing, for 13 the
            ' national side and for 14 the club.
            Case Is = 11
                TextBox_Team1.Text = Main_Form.Table_Teams_2013.Rows(idteam).Item("Teamname1").ToString
                TextBox_Nb_Team1.Text = CStr(Main_Form.Table_Players_2013.Rows(SI).Item("NumeroClub"))
                Afficher_Logos_Panel_Team1(idteam)
                TextBox_Team2.Text = Main_Form.Table_Teams_2013.Rows(idteam2).Item("Teamname1").ToString
                TextBox_Nb_Team2.Text = CStr(Main_Form.Table_Players_2013.Rows(SI).Item("NumeroSelNat"))
                Afficher_Logos_Panel_Team2(idteam2)
                TextBox_Team3.Text = Main_Form.Table_Teams_2013.Rows(idteam4).Item("Teamname1").ToString
                TextBox_Nb_Team3.Text = CStr(Main_Form.Table_Players_2013.Rows(SI).Item("Numero_Other"))
                ' Each slot uses its own logo routine, Afficher_Logos_Panel_Team1, 2 or 3. Moving
                ' a team to another slot means changing the routine called as well as the text
                ' boxes.
                Afficher_Logos_Panel_Team3(idteam4)
            Case Is = 13
                TextBox_Team1.Text = Main_Form.Table_Teams_2013.Rows(idteam).Item("Teamname1").ToString
                TextBox_Nb_Team1.Text = CStr(Main_Form.Table_Players_2013.Rows(SI).Item("NumeroClub"))
                Afficher_Logos_Panel_Team1(idteam)
                TextBox_Team2.Text = Main_Form.Table_Teams_2013.Rows(idteam3).Item("Teamname1").ToString
                TextBox_Nb_Team2.Text = CStr(Main_Form.Table_Players_2013.Rows(SI).Item("NumeroClassic"))
                Afficher_Logos_Panel_Team2(idteam3)
                TextBox_Team3.Text = Main_Form.Table_Teams_2013.Rows(idteam4).Item("Teamname1").ToString
                TextBox_Nb_Team3.Text = CStr(Main_Form.Table_Players_2013.Rows(SI).Item("Numero_Other"))
                Afficher_Logos_Panel_Team3(idteam4)
            Case Is = 14
                TextBox_Team1.Text = Main_Form.Table_Teams_2013.Rows(idteam2).Item("Teamname1").ToString
                TextBox_Nb_Team1.Text = CStr(Main_Form.Table_Players_2013.Rows(SI).Item("NumeroSelNat"))
                Afficher_Logos_Panel_Team1(idteam2)
                TextBox_Team2.Text = Main_Form.Table_Teams_2013.Rows(idteam3).Item("Teamname1").ToString
                TextBox_Nb_Team2.Text = CStr(Main_Form.Table_Players_2013.Rows(SI).Item("NumeroClassic"))
                Afficher_Logos_Panel_Team2(idteam3)
                TextBox_Team3.Text = Main_Form.Table_Teams_2013.Rows(idteam4).Item("Teamname1").ToString
                TextBox_Nb_Team3.Text = CStr(Main_Form.Table_Players_2013.Rows(SI).Item("Numero_Other"))
                Afficher_Logos_Panel_Team3(idteam4)
            ' A sum of 0 (no team found) reaches this branch. All three slots are cleared.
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
        End Select

    End Sub

    ''' <summary>
    ''' Sets the registered-position picture from the text of ComboPosEnreg. Any text other than the
    ''' fourteen listed codes, including an empty combo, leaves the picture and the preferred-side
    ''' combo as they were.
    ''' </summary>
    Private Sub Afficher_Position()

        Dim position_enreg As String = Me.ComboPosEnreg.Text
        Select Case position_enreg
            Case Is = "GK"
                ' The image path is built from the application's startup folder plus
                ' Ressources\Positions\Position_<code>.png. Image.FromFile throws
                ' FileNotFoundException when the file is absent, so every listed code needs its
                ' file deployed.
                Me.PictureBox_Registered_Position.BackgroundImage = Image.FromFile(IO.Path.Combine(Application.StartupPath, "Ressources", "Positions", "Position_GK.png"))
                ' ComboCotePref is enabled only for the side positions LB, RB, LMF, RMF, LWF and
                ' RWF. Central positions and the goalkeeper disable it.
                Me.ComboCotePref.Enabled = False
            Case Is = "SW"
                Me.PictureBox_Registered_Position.BackgroundImage = Image.FromFile(IO.Path.Combine(Application.StartupPath, "Ressources", "Positions", "Position_SW.png"))
                Me.ComboCotePref.Enabled = False
            Case Is = "CB"
                Me.PictureBox_Registered_Position.BackgroundImage = Image.FromFile(IO.Path.Combine(Application.StartupPath, "Ressources", "Positions", "Position_CB.png"))
                Me.ComboCotePref.Enabled = False
            Case Is = "LB"
                Me.PictureBox_Registered_Position.BackgroundImage = Image.FromFile(IO.Path.Combine(Application.StartupPath, "Ressources", "Positions", "Position_LB.png"))
                Me.ComboCotePref.Enabled = True
            Case Is = "RB"
                Me.PictureBox_Registered_Position.BackgroundImage = Image.FromFile(IO.Path.Combine(Application.StartupPath, "Ressources", "Positions", "Position_RB.png"))
                Me.ComboCotePref.Enabled = True
            Case Is = "DMF"
                Me.PictureBox_Registered_Position.BackgroundImage = Image.FromFile(IO.Path.Combine(Application.StartupPath, "Ressources", "Positions", "Position_DMF.png"))
                Me.ComboCotePref.Enabled = False
            Case Is = "CMF"
                Me.PictureBox_Registered_Position.BackgroundImage = Image.FromFile(IO.Path.Combine(Application.StartupPath, "Ressources", "Positions", "Position_CMF.png"))
                Me.ComboCotePref.Enabled = False
            Case Is = "LMF"
                Me.PictureBox_Registered_Position.BackgroundImage = Image.FromFile(IO.Path.Combine(Application.StartupPath, "Ressources", "Positions", "Position_LMF.png"))
                Me.ComboCotePref.Enabled = True
            Case Is = "RMF"
                Me.PictureBox_Registered_Position.BackgroundImage = Image.FromFile(IO.Path.Combine(Application.StartupPath, "Ressources", "Positions", "Position_RMF.png"))
                Me.ComboCotePref.Enabled = True
            Case Is = "AMF"
                Me.PictureBox_Registered_Position.BackgroundImage = Image.FromFile(IO.Path.Combine(Application.StartupPath, "Ressources", "Positions", "Position_AMF.png"))
                Me.ComboCotePref.Enabled = False
            Case Is = "LWF"
                Me.PictureBox_Registered_Position.BackgroundImage = Image.FromFile(IO.Path.Combine(Application.StartupPath, "Ressources", "Positions", "Position_LWF.png"))
                Me.ComboCotePref.Enabled = True
            Case Is = "RWF"
                Me.PictureBox_Registered_Position.BackgroundImage = Image.FromFile(IO.Path.Combine(Application.StartupPath, "Ressources", "Positions", "Position_RWF.png"))
                Me.ComboCotePref.Enabled = True
            Case Is = "SS"
                Me.PictureBox_Registered_Position.BackgroundImage = Image.FromFile(IO.Path.Combine(Application.StartupPath, "Ressources", "Positions", "Position_SS.png"))
                Me.ComboCotePref.Enabled = False
            Case Is = "CF"
                Me.PictureBox_Registered_Position.BackgroundImage = Image.FromFile(IO.Path.Combine(Application.StartupPath, "Ressources", "Positions", "Position_CF.png"))
                Me.ComboCotePref.Enabled = False
        End Select

    End Sub

    ''' <summary>
    ''' Computes a rating for each pitch position from the current stat fields and writes them to
    ''' the rating text boxes. Left and right variants share one value.
    ''' </summary>
    Private Sub Afficher_Radar()

        ' Each rating is a weighted sum of selected stats minus a fixed offset. Math.Round with 0
        ' digits uses round-half-to-even, and CInt then converts the already whole value. No clamp
        ' is applied, so low stats can give zero or negative ratings.
        CF = CInt(Math.Round(0.2 * Attack + 0.3 * Body_Balance + 0.2 * Top_Speed + 0.15 * Dribble_Acc + 0.1 * Dribble_Speed + 0.1 * S_P_Acc + 0.1 * S_P_Speed + 0.2 * Shot_Acc + 0.25 * Kicking + 0.15 * Header + 0.15 * Jump + 0.15 * Ball_Ctrl - 91.5, 0))
        SS = CInt(Math.Round(0.15 * Attack + 0.1 * Body_Balance + 0.2 * Top_Speed + 0.2 * Dribble_Acc + 0.15 * Dribble_Speed + 0.2 * S_P_Acc + 0.15 * S_P_Speed + 0.25 * Shot_Acc + 0.2 * Kicking + 0.1 * Response + 0.25 * Explosive + 0.2 * Ball_Ctrl - 96.5, 0))
        WF = CInt(Math.Round(0.1 * Attack + 0.2 * Body_Balance + 0.1 * Stamina + 0.25 * Top_Speed + 0.25 * Explosive + 0.2 * Dribble_Acc + 0.2 * Dribble_Speed + 0.1 * S_P_Acc + 0.1 * S_P_Speed + 0.15 * L_P_Acc + 0.1 * L_P_Speed + 0.15 * Shot_Acc + 0.2 * Kicking - 89, 0))
        AMF = CInt(Math.Round(0.2 * Attack + 0.15 * Body_Balance + 0.2 * Stamina + 0.15 * Top_Speed + 0.25 * Dribble_Acc + 0.15 * Dribble_Speed + 0.25 * S_P_Acc + 0.25 * S_P_Speed + 0.1 * L_P_Acc + 0.1 * L_P_Speed + 0.1 * Kicking + 0.3 * Ball_Ctrl - 99, 0))
        SMF = CInt(Math.Round(0.2 * Attack + 0.15 * Body_Balance + 0.2 * Stamina + 0.3 * Top_Speed + 0.25 * Explosive + 0.2 * Dribble_Acc + 0.2 * Dribble_Speed + 0.1 * S_P_Acc + 0.1 * S_P_Speed + 0.25 * L_P_Acc + 0.1 * L_P_Speed + 0.05 * Ball_Ctrl - 89, 0))
        CMF = CInt(Math.Round(0.1 * Attack + 0.15 * Defence + 0.2 * Body_Balance + 0.35 * Stamina + 0.3 * Dribble_Acc + 0.25 * Dribble_Speed + 0.2 * S_P_Acc + 0.2 * S_P_Speed + 0.2 * L_P_Acc + 0.15 * L_P_Speed + 0.1 * Ball_Ctrl - 94, 0))
        DMF = CInt(Math.Round(0.1 * Attack + 0.25 * Defence + 0.2 * Body_Balance + 0.35 * Stamina + 0.15 * Dribble_Speed + 0.2 * S_P_Acc + 0.2 * S_P_Speed + 0.25 * L_P_Acc + 0.25 * L_P_Speed + 0.15 * Header + 0.05 * Jump + 0.1 * Ball_Ctrl - 96.5, 0))
        SB = CInt(Math.Round(0.15 * Attack + 0.2 * Defence + 0.15 * Body_Balance + 0.2 * Stamina + 0.2 * Top_Speed + 0.1 * Response + 0.15 * Explosive + 0.25 * Dribble_Acc + 0.25 * Dribble_Speed + 0.2 * S_P_Acc + 0.15 * S_P_Speed - 75, 0))
        ' Example for CB: Defence 80, Body_Balance 75, Stamina 70, Top_Speed 70, Response 72 and
        ' Jump 76 give 40 + 33.75 + 21 + 7 + 10.8 + 22.8 = 135.35. Subtracting 65 gives 70.35,
        ' which rounds to 70.
        CB = CInt(Math.Round(0.5 * Defence + 0.45 * Body_Balance + 0.3 * Stamina + 0.1 * Top_Speed + 0.15 * Response + 0.3 * Jump - 65, 0))
        SW = CInt(Math.Round(0.45 * Defence + 0.45 * Body_Balance + 0.3 * Stamina + 0.2 * Top_Speed + 0.1 * Header + 0.3 * Jump - 65, 0))
        ' Example for GK showing the half-to-even rule: Body_Balance 70, Response 80, Explosive 60
        ' and GK_Skill 83 give 14 + 28 + 9 + 41.5 = 92.5. Subtracting 20 gives 72.5, which rounds
        ' to 72, not 73.
        GK = CInt(Math.Round(0.2 * Body_Balance + 0.35 * Response + 0.15 * Explosive + 0.5 * GK_Skill - 20, 0))

        TextBox_CF_Rating.Text = CStr(CF)
        TextBox_SS_Rating.Text = CStr(SS)
        ' WF, SMF and SB each feed both the left and right boxes, so the two sides always show the
        ' same number.
        TextBox_LWF_Rating.Text = CStr(WF)
        TextBox_RWF_Rating.Text = CStr(WF)
        TextBox_AMF_Rating.Text = CStr(AMF)
        TextBox_LMF_Rating.Text = CStr(SMF)
        TextBox_RMF_Rating.Text = CStr(SMF)
        TextBox_CMF_Rating.Text = CStr(CMF)
        TextBox_DMF_Rating.Text = CStr(DMF)
        TextBox_LB_Rating.Text = CStr(SB)
        TextBox_RB_Rating.Text = CStr(SB)
        TextBox_CB_Rating.Text = CStr(CB)
        TextBox_SW_Rating.Text = CStr(SW)
        TextBox_GK_Rating.Text = CStr(GK)

        ' Afficher_Couleurs_Ratings runs only after all fourteen rating boxes hold the new values,
        ' so anything it reads from them is already current.
        Afficher_Couleurs_Ratings()

    End Sub


#End Region

End Class
