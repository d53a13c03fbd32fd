' Loads one team's formation record into the working grid TableFormationTmp, and reacts to a team
' pick in ListTeam by reloading that team's tables and refreshing every team panel.
' Lire_FormationTmp_Data_OF points form11_OF at an entry of formation_OF2012 and copies its
' properties into fixed cells. Row 0 holds team-wide values, rows 0 to 31 hold player order, rows
' 0 to 10 hold on-pitch roles and rows 1 to 10 hold coordinates, for the base plan and for plans A
' and B. The selection handler first loads data according to DB_Load_TMP and then runs the display
' routines in a fixed order. It keeps the chosen index in Selected_Team, which every routine after
' it receives.
Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

#Region "Team"

    ''' <summary>
    ''' Fills TableFormationTmp from the formation_OF2012 entry at index, using form11_OF to read
    ''' it. The table must already hold at least 32 rows, since PlayerOrder writes rows 0 to 31. A
    ''' shorter table throws at the first missing row, after the earlier cells have been written.
    ''' Values go into the cells as form11_OF returns them, with no range check here.
    ''' </summary>
    Private Sub Lire_FormationTmp_Data_OF(ByVal index As Integer)

        ' Must run first. Every form11_OF property read below comes from whatever record
        ' formationData points at, so moving this line lower would fill the first cells from the
        ' previously loaded record.
        form11_OF.formationData = formation_OF2012(index)

        ' RelinkID
        TableFormationTmp.Rows(0).Item("RelinkID") = form11_OF.IDTeam
        ' Team Tatical Data
        TableFormationTmp.Rows(0).Item("ActivCL") = form11_OF.IDActiv
        ' Joueur Order
        TableFormationTmp.Rows(0).Item("PlayerOrder") = form11_OF.Po1
        ' Continues from Po1 in row 0. Each PoN lands in row N-1, so Po12 goes to row 11. Rows 11
        ' to 31 receive only an order value and no coordinates or role anywhere in this method.
        TableFormationTmp.Rows(1).Item("PlayerOrder") = form11_OF.Po2
        TableFormationTmp.Rows(2).Item("PlayerOrder") = form11_OF.Po3
        TableFormationTmp.Rows(3).Item("PlayerOrder") = form11_OF.Po4
        TableFormationTmp.Rows(4).Item("PlayerOrder") = form11_OF.Po5
        TableFormationTmp.Rows(5).Item("PlayerOrder") = form11_OF.Po6
        TableFormationTmp.Rows(6).Item("PlayerOrder") = form11_OF.Po7
        TableFormationTmp.Rows(7).Item("PlayerOrder") = form11_OF.Po8
        TableFormationTmp.Rows(8).Item("PlayerOrder") = form11_OF.Po9
        TableFormationTmp.Rows(9).Item("PlayerOrder") = form11_OF.Po10
        TableFormationTmp.Rows(10).Item("PlayerOrder") = form11_OF.Po11
        TableFormationTmp.Rows(11).Item("PlayerOrder") = form11_OF.Po12
        TableFormationTmp.Rows(12).Item("PlayerOrder") = form11_OF.Po13
        TableFormationTmp.Rows(13).Item("PlayerOrder") = form11_OF.Po14
        TableFormationTmp.Rows(14).Item("PlayerOrder") = form11_OF.Po15
        TableFormationTmp.Rows(15).Item("PlayerOrder") = form11_OF.Po16
        TableFormationTmp.Rows(16).Item("PlayerOrder") = form11_OF.Po17
        TableFormationTmp.Rows(17).Item("PlayerOrder") = form11_OF.Po18
        TableFormationTmp.Rows(18).Item("PlayerOrder") = form11_OF.Po19
        TableFormationTmp.Rows(19).Item("PlayerOrder") = form11_OF.Po20
        TableFormationTmp.Rows(20).Item("PlayerOrder") = form11_OF.Po21
        TableFormationTmp.Rows(21).Item("PlayerOrder") = form11_OF.Po22
        TableFormationTmp.Rows(22).Item("PlayerOrder") = form11_OF.Po23
        TableFormationTmp.Rows(23).Item("PlayerOrder") = form11_OF.Po24
        TableFormationTmp.Rows(24).Item("PlayerOrder") = form11_OF.Po25
        TableFormationTmp.Rows(25).Item("PlayerOrder") = form11_OF.Po26
        TableFormationTmp.Rows(26).Item("PlayerOrder") = form11_OF.Po27
        TableFormationTmp.Rows(27).Item("PlayerOrder") = form11_OF.Po28
        TableFormationTmp.Rows(28).Item("PlayerOrder") = form11_OF.Po29
        TableFormationTmp.Rows(29).Item("PlayerOrder") = form11_OF.Po30
        TableFormationTmp.Rows(30).Item("PlayerOrder") = form11_OF.Po31
        TableFormationTmp.Rows(31).Item("PlayerOrder") = form11_OF.Po32

        ' Joueur Position X
        TableFormationTmp.Rows(1).Item("PlayerPositionX") = form11_OF.PlayerPosition2X
        ' Coordinates start at row 1 with PlayerPosition2. Row 0, the goalkeeper, gets a role
        ' below but no X or Y, so this method leaves its coordinate cells untouched.
        TableFormationTmp.Rows(2).Item("PlayerPositionX") = form11_OF.PlayerPosition3X
        TableFormationTmp.Rows(3).Item("PlayerPositionX") = form11_OF.PlayerPosition4X
        TableFormationTmp.Rows(4).Item("PlayerPositionX") = form11_OF.PlayerPosition5X
        TableFormationTmp.Rows(5).Item("PlayerPositionX") = form11_OF.PlayerPosition6X
        TableFormationTmp.Rows(6).Item("PlayerPositionX") = form11_OF.PlayerPosition7X
        TableFormationTmp.Rows(7).Item("PlayerPositionX") = form11_OF.PlayerPosition8X
        TableFormationTmp.Rows(8).Item("PlayerPositionX") = form11_OF.PlayerPosition9X
        TableFormationTmp.Rows(9).Item("PlayerPositionX") = form11_OF.PlayerPosition10X
        TableFormationTmp.Rows(10).Item("PlayerPositionX") = form11_OF.PlayerPosition11X
        ' Joueur Position Y
        TableFormationTmp.Rows(1).Item("PlayerPositionY") = form11_OF.PlayerPosition2Y
        TableFormationTmp.Rows(2).Item("PlayerPositionY") = form11_OF.PlayerPosition3Y
        TableFormationTmp.Rows(3).Item("PlayerPositionY") = form11_OF.PlayerPosition4Y
        TableFormationTmp.Rows(4).Item("PlayerPositionY") = form11_OF.PlayerPosition5Y
        TableFormationTmp.Rows(5).Item("PlayerPositionY") = form11_OF.PlayerPosition6Y
        TableFormationTmp.Rows(6).Item("PlayerPositionY") = form11_OF.PlayerPosition7Y
        TableFormationTmp.Rows(7).Item("PlayerPositionY") = form11_OF.PlayerPosition8Y
        TableFormationTmp.Rows(8).Item("PlayerPositionY") = form11_OF.PlayerPosition9Y
        TableFormationTmp.Rows(9).Item("PlayerPositionY") = form11_OF.PlayerPosition10Y
        TableFormationTmp.Rows(10).Item("PlayerPositionY") = form11_OF.PlayerPosition11Y

        ' Joueur Position
        TableFormationTmp.Rows(0).Item("PlayerPosition") = form11_OF.PlayerPositionGK
        ' Together with the goalkeeper line above, the eleven roles fill rows 0 to 10, and each
        ' row index plus one matches the property number. For example, PlayerPosition7 goes to row
        ' 6.
        TableFormationTmp.Rows(1).Item("PlayerPosition") = form11_OF.PlayerPosition2
        TableFormationTmp.Rows(2).Item("PlayerPosition") = form11_OF.PlayerPosition3
        TableFormationTmp.Rows(3).Item("PlayerPosition") = form11_OF.PlayerPosition4
        TableFormationTmp.Rows(4).Item("PlayerPosition") = form11_OF.PlayerPosition5
        TableFormationTmp.Rows(5).Item("PlayerPosition") = form11_OF.PlayerPosition6
        TableFormationTmp.Rows(6).Item("PlayerPosition") = form11_OF.PlayerPosition7
        TableFormationTmp.Rows(7).Item("PlayerPosition") = form11_OF.PlayerPosition8
        TableFormationTmp.Rows(8).Item("PlayerPosition") = form11_OF.PlayerPosition9
        TableFormationTmp.Rows(9).Item("PlayerPosition") = form11_OF.PlayerPosition10
        TableFormationTmp.Rows(10).Item("PlayerPosition") = form11_OF.PlayerPosition11

        ' Freekick and co.
        TableFormationTmp.Rows(0).Item("FKL") = form11_OF.FKL
        ' Set-piece takers, captain, game plan modifiers, overlap and attacking runners are single
        ' team-wide values. All of them go to row 0 beside RelinkID and ActivCL, and no other row
        ' gets a cell in these columns.
        TableFormationTmp.Rows(0).Item("FKS") = form11_OF.FKS
        TableFormationTmp.Rows(0).Item("FK2") = form11_OF.FK2
        TableFormationTmp.Rows(0).Item("CKL") = form11_OF.CKL
        TableFormationTmp.Rows(0).Item("CKR") = form11_OF.CKR
        TableFormationTmp.Rows(0).Item("Pen") = form11_OF.Penalties
        TableFormationTmp.Rows(0).Item("Cap") = form11_OF.Capitaine
        TableFormationTmp.Rows(0).Item("GamePlanB") = form11_OF.ModifierPlanJeuB
        TableFormationTmp.Rows(0).Item("GamePlanA") = form11_OF.ModifierPlanJeuA
        TableFormationTmp.Rows(0).Item("GamePlanY") = form11_OF.ModifierPlanJeuY
        TableFormationTmp.Rows(0).Item("GamePlanX") = form11_OF.ModifierPlanJeuX
        TableFormationTmp.Rows(0).Item("OverlapCB") = form11_OF.DebordAC
        TableFormationTmp.Rows(0).Item("JoueurMontantAttaque") = form11_OF.JoueurMontantAtt1
        TableFormationTmp.Rows(0).Item("JoueurMontantAttaque2") = form11_OF.JoueurMontantAtt2
        TableFormationTmp.Rows(0).Item("JoueurMontantAttaque3") = form11_OF.JoueurMontantAtt3

        ' Team Mode Play A
        TableFormationTmp.Rows(0).Item("PlayerSupport") = form11_OF.Player_Support
        ' Base-plan tactic values, all in row 0. The A and B sets below use the same column names
        ' with a PA or PB suffix.
        TableFormationTmp.Rows(0).Item("SupportRange") = form11_OF.Support_Range
        TableFormationTmp.Rows(0).Item("PositionSwitch") = form11_OF.Position_Switch

        TableFormationTmp.Rows(0).Item("AttackingStyle") = form11_OF.Attacking_Style 'Style attaque
        TableFormationTmp.Rows(0).Item("Pressing") = form11_OF.Pressing 'Pressing
        TableFormationTmp.Rows(0).Item("DefensiveLine") = form11_OF.Defensive_Line 'Defensive Line
        TableFormationTmp.Rows(0).Item("Compactness") = form11_OF.Compactness 'Compactness
        ' The DefensiveStrategy column takes Preset_Tactics_1_Strategy, while its A and B
        ' counterparts read Defensive_StrategyPA and Defensive_StrategyPB.
        TableFormationTmp.Rows(0).Item("DefensiveStrategy") = form11_OF.Preset_Tactics_1_Strategy

        'X
        TableFormationTmp.Rows(1).Item("PlayerPositionXPA") = form11_OF.PlayerPosition2XPA
        ' The A plan repeats the base layout: X and Y for rows 1 to 10, a role for rows 0 to 10,
        ' then support, style and defensive strategy in row 0, as the base set does.
        TableFormationTmp.Rows(2).Item("PlayerPositionXPA") = form11_OF.PlayerPosition3XPA
        TableFormationTmp.Rows(3).Item("PlayerPositionXPA") = form11_OF.PlayerPosition4XPA
        TableFormationTmp.Rows(4).Item("PlayerPositionXPA") = form11_OF.PlayerPosition5XPA
        TableFormationTmp.Rows(5).Item("PlayerPositionXPA") = form11_OF.PlayerPosition6XPA
        TableFormationTmp.Rows(6).Item("PlayerPositionXPA") = form11_OF.PlayerPosition7XPA
        TableFormationTmp.Rows(7).Item("PlayerPositionXPA") = form11_OF.PlayerPosition8XPA
        TableFormationTmp.Rows(8).Item("PlayerPositionXPA") = form11_OF.PlayerPosition9XPA
        TableFormationTmp.Rows(9).Item("PlayerPositionXPA") = form11_OF.PlayerPosition10XPA
        TableFormationTmp.Rows(10).Item("PlayerPositionXPA") = form11_OF.PlayerPosition11XPA

        'Y
        TableFormationTmp.Rows(1).Item("PlayerPositionYPA") = form11_OF.PlayerPosition2YPA
        TableFormationTmp.Rows(2).Item("PlayerPositionYPA") = form11_OF.PlayerPosition3YPA
        TableFormationTmp.Rows(3).Item("PlayerPositionYPA") = form11_OF.PlayerPosition4YPA
        TableFormationTmp.Rows(4).Item("PlayerPositionYPA") = form11_OF.PlayerPosition5YPA
        TableFormationTmp.Rows(5).Item("PlayerPositionYPA") = form11_OF.PlayerPosition6YPA
        TableFormationTmp.Rows(6).Item("PlayerPositionYPA") = form11_OF.PlayerPosition7YPA
        TableFormationTmp.Rows(7).Item("PlayerPositionYPA") = form11_OF.PlayerPosition8YPA
        TableFormationTmp.Rows(8).Item("PlayerPositionYPA") = form11_OF.PlayerPosition9YPA
        TableFormationTmp.Rows(9).Item("PlayerPositionYPA") = form11_OF.PlayerPosition10YPA
        TableFormationTmp.Rows(10).Item("PlayerPositionYPA") = form11_OF.PlayerPosition11YPA

        TableFormationTmp.Rows(0).Item("PlayerPositionPA") = form11_OF.PlayerPositionGKPA
        TableFormationTmp.Rows(1).Item("PlayerPositionPA") = form11_OF.PlayerPosition2PA
        TableFormationTmp.Rows(2).Item("PlayerPositionPA") = form11_OF.PlayerPosition3PA
        TableFormationTmp.Rows(3).Item("PlayerPositionPA") = form11_OF.PlayerPosition4PA
        TableFormationTmp.Rows(4).Item("PlayerPositionPA") = form11_OF.PlayerPosition5PA
        TableFormationTmp.Rows(5).Item("PlayerPositionPA") = form11_OF.PlayerPosition6PA
        TableFormationTmp.Rows(6).Item("PlayerPositionPA") = form11_OF.PlayerPosition7PA
        TableFormationTmp.Rows(7).Item("PlayerPositionPA") = form11_OF.PlayerPosition8PA
        TableFormationTmp.Rows(8).Item("PlayerPositionPA") = form11_OF.PlayerPosition9PA
        TableFormationTmp.Rows(9).Item("PlayerPositionPA") = form11_OF.PlayerPosition10PA
        TableFormationTmp.Rows(10).Item("PlayerPositionPA") = form11_OF.PlayerPosition11PA

        'Suport used
        TableFormationTmp.Rows(0).Item("PlayerSupportPA") = form11_OF.Player_SupportPA
        TableFormationTmp.Rows(0).Item("SupportRangePA") = form11_OF.Support_RangePA
        TableFormationTmp.Rows(0).Item("PositionSwitchPA") = form11_OF.Position_SwitchPA

        'Team Style mode play
        TableFormationTmp.Rows(0).Item("AttackingStylePA") = form11_OF.Attacking_StylePA
        TableFormationTmp.Rows(0).Item("PressingPA") = form11_OF.PressingPA
        TableFormationTmp.Rows(0).Item("DefensiveLinePA") = form11_OF.Defensive_LinePA
        TableFormationTmp.Rows(0).Item("CompactnessPA") = form11_OF.CompactnessPA

        'Defensive strategy
        TableFormationTmp.Rows(0).Item("DefensiveStrategyPA") = form11_OF.Defensive_StrategyPA

        '#B

        TableFormationTmp.Rows(1).Item("PlayerPositionXPB") = form11_OF.PlayerPosition2XPB
        ' Plan B follows the same row layout as plan A, using the PB suffix. X and Y fill rows 1
        ' to 10, roles fill rows 0 to 10, and support, style and strategy go in row 0.
        TableFormationTmp.Rows(2).Item("PlayerPositionXPB") = form11_OF.PlayerPosition3XPB
        TableFormationTmp.Rows(3).Item("PlayerPositionXPB") = form11_OF.PlayerPosition4XPB
        TableFormationTmp.Rows(4).Item("PlayerPositionXPB") = form11_OF.PlayerPosition5XPB
        TableFormationTmp.Rows(5).Item("PlayerPositionXPB") = form11_OF.PlayerPosition6XPB
        TableFormationTmp.Rows(6).Item("PlayerPositionXPB") = form11_OF.PlayerPosition7XPB
        TableFormationTmp.Rows(7).Item("PlayerPositionXPB") = form11_OF.PlayerPosition8XPB
        TableFormationTmp.Rows(8).Item("PlayerPositionXPB") = form11_OF.PlayerPosition9XPB
        TableFormationTmp.Rows(9).Item("PlayerPositionXPB") = form11_OF.PlayerPosition10XPB
        TableFormationTmp.Rows(10).Item("PlayerPositionXPB") = form11_OF.PlayerPosition11XPB

        'Y
        TableFormationTmp.Rows(1).Item("PlayerPositionYPB") = form11_OF.PlayerPosition2YPB
        TableFormationTmp.Rows(2).Item("PlayerPositionYPB") = form11_OF.PlayerPosition3YPB
        TableFormationTmp.Rows(3).Item("PlayerPositionYPB") = form11_OF.PlayerPosition4YPB
        TableFormationTmp.Rows(4).Item("PlayerPositionYPB") = form11_OF.PlayerPosition5YPB
        TableFormationTmp.Rows(5).Item("PlayerPositionYPB") = form11_OF.PlayerPosition6YPB
        TableFormationTmp.Rows(6).Item("PlayerPositionYPB") = form11_OF.PlayerPosition7YPB
        TableFormationTmp.Rows(7).Item("PlayerPositionYPB") = form11_OF.PlayerPosition8YPB
        TableFormationTmp.Rows(8).Item("PlayerPositionYPB") = form11_OF.PlayerPosition9YPB
        TableFormationTmp.Rows(9).Item("PlayerPositionYPB") = form11_OF.PlayerPosition10YPB
        TableFormationTmp.Rows(10).Item("PlayerPositionYPB") = form11_OF.PlayerPosition11YPB

        TableFormationTmp.Rows(0).Item("PlayerPositionPB") = form11_OF.PlayerPositionGKPB
        TableFormationTmp.Rows(1).Item("PlayerPositionPB") = form11_OF.PlayerPosition2PB
        TableFormationTmp.Rows(2).Item("PlayerPositionPB") = form11_OF.PlayerPosition3PB
        TableFormationTmp.Rows(3).Item("PlayerPositionPB") = form11_OF.PlayerPosition4PB
        TableFormationTmp.Rows(4).Item("PlayerPositionPB") = form11_OF.PlayerPosition5PB
        TableFormationTmp.Rows(5).Item("PlayerPositionPB") = form11_OF.PlayerPosition6PB
        TableFormationTmp.Rows(6).Item("PlayerPositionPB") = form11_OF.PlayerPosition7PB
        TableFormationTmp.Rows(7).Item("PlayerPositionPB") = form11_OF.PlayerPosition8PB
        TableFormationTmp.Rows(8).Item("PlayerPositionPB") = form11_OF.PlayerPosition9PB
        TableFormationTmp.Rows(9).Item("PlayerPositionPB") = form11_OF.PlayerPosition10PB
        TableFormationTmp.Rows(10).Item("PlayerPositionPB") = form11_OF.PlayerPosition11PB

        'Suport used
        TableFormationTmp.Rows(0).Item("PlayerSupportPB") = form11_OF.Player_SupportPB
        TableFormationTmp.Rows(0).Item("SupportRangePB") = form11_OF.Support_RangePB
        TableFormationTmp.Rows(0).Item("PositionSwitchPB") = form11_OF.Position_SwitchPB

        'Team Style mode play
        TableFormationTmp.Rows(0).Item("AttackingStylePB") = form11_OF.Attacking_StylePB
        TableFormationTmp.Rows(0).Item("PressingPB") = form11_OF.PressingPB
        TableFormationTmp.Rows(0).Item("DefensiveLinePB") = form11_OF.Defensive_LinePB
        TableFormationTmp.Rows(0).Item("CompactnessPB") = form11_OF.CompactnessPB

        'Defensive strategy
        TableFormationTmp.Rows(0).Item("DefensiveStrategyPB") = form11_OF.Defensive_StrategyPB

    End Sub

    ''' <summary>
    ''' Runs on every change of ListTeam's selection, including changes made from code. It decides
    ''' how much to load from DB_Load_TMP, then refreshes the team panels in order. When
    ''' SelectedIndex is -1, only the ID box, the kit button and the tab control state are touched.
    ''' </summary>
    Private Sub listTeam_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) _
        Handles ListTeam.SelectedIndexChanged

        ' Always True, so the Case charg_team branch below matches exactly when DB_Load_TMP is
        ' True.
        Dim charg_team As Boolean = True

        ' The team ID box is locked again on every selection, whatever state an earlier action
        ' left it in.
        TextBoxIDTeam.ReadOnly = True
        ' Clearing the home kit button here makes the assignment at the end a change from False to
        ' True. That change raises its CheckedChanged event for each new selection, even when the
        ' button was already checked before.
        RdioBtnKitHome.Checked = False
        Selected_Team = ListTeam.SelectedIndex

        Select Case Selected_Team
            ' Indices 298 to 309 only disable the tab control; loading and display below still run
            ' for them. For example, index 300 loads fully with the tabs greyed out. An index of
            ' -1 falls to Case Else and enables the tabs.
            Case 298 To 309 ''Reserve  - Others
                TabControlTeam.Enabled = False
            Case Else
                TabControlTeam.Enabled = True
        End Select

        ' -1 means nothing is selected. Passing it on would be an invalid row for DtTeam and for
        ' the loaders.
        If Selected_Team >= 0 Then

            Select Case DB_Load_TMP

                ' load bdd
                Case False

                    ' With DB_Load_TMP False, both the working table and the display table are
                    ' rebuilt for the selected team, the working table first.
                    ChargerTeamdansTableFormationTMP(Selected_Team)
                    'selecttioner les joueurs
                    ChargerTeamdansTableFormationAffichage(Selected_Team)

                Case charg_team

                    ' With DB_Load_TMP True, only the working table is reloaded, and the display
                    ' table is not touched in this method.
                    ChargerTeamdansTableFormationTMP(Selected_Team)

                Case Else

            End Select

            ' From here on, the steps are the same whichever load branch ran.
            AfficherTeamInfoGene()
            Afficher_Chants()

            Afficher_Logos() 'logo.png
            ' The location panel is refreshed only when its data file exists. Otherwise nothing
            ' here updates it for the new team.
            If ExistFile(Path_Teams_Location_Data_DB) Then
                Afficher_Teams_Location() 'Teams_Location_BIN
            End If
            ' Manager and banner both depend on this one file, so they are shown or skipped
            ' together.
            If ExistFile(Path_Teams_Data_DB_2013) Then
                Afficher_Teams_Manager()
                Afficher_Banner()
            End If

            ' The formation list on Parametres_Generaux.Teams_Form is filled for this team just
            ' before the player count is shown.
            Parametres_Generaux.Teams_Form.AfficherListTeamFormation(Selected_Team) 'formatio.OF
            AfficherNbJoueurListTeamFormation()

            AfficherJoueursSpeciaux()
            AfficherPositionJoueurNormal(Selected_Team)

            ' Both combo boxes go back to their first entry before AfficherInfoFormation runs,
            ' instead of keeping the previous team's choice. Setting SelectedIndex raises
            ' SelectedIndexChanged only when the index actually changes, so a box already at 0
            ' raises nothing.
            CBoxGeneForm.SelectedIndex = 0
            ComboBoxChangePlan.SelectedIndex = 0
            AfficherInfoFormation()
            Afficher_Radar_Team()

            'Kitsrelink
            KitsRelink.GroupControl1.Text = DtTeam.Rows(Selected_Team).Item("Teamname1")
            'Fin kitsrelink

        End If

        ' Set back only after every load and display step has finished, and also when the
        ' selection was -1. See the clearing at the top of the method.
        RdioBtnKitHome.Checked = True

    End Sub


#End Region



End Class
