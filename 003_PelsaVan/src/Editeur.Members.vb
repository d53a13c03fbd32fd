Imports System.IO

''' <summary>
''' Fields and routines of Editeur that its other files use.
''' </summary>
Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

    ' Kitserver GDB: the stadium and ball maps being read or written, a stadium's info file, and the
    ' split lines of the maps and of the face list.
    Dim FilenameMapStadium As String
    Dim FilenameMapBall As String
    Dim FilenameGDBBall As String
    Dim swGDBMapStadium As StreamWriter
    Dim swGDBMapBall As StreamWriter
    Dim swFileInfo As StreamWriter
    Dim tbStadium As String()
    Dim tbBalls As String()
    Dim tbFaces As String()
    Dim tbFacesGDB As String()
    Dim rowFaceGDB As DataRow
    Dim rowShowBoots As DataRow

    ''' <summary>
    ''' Player list of the faces manager (ListBox3): list position to row of table ("Index").
    ''' </summary>
    Dim vueFaceList_OF2 As DataView

    ''' <summary>
    ''' Alpha of each palette entry of the last 8-bit image ConvertirImageEnPNG converted, one byte
    ''' per entry: the data of the PNG tRNS chunk TransparenceAlphaPNG adds.
    ''' </summary>
    Dim tRNSpng As Byte()

    ''' <summary>
    ''' Number of ticked skill card boxes, kept by their CheckedChanged handlers.
    ''' </summary>
    Dim Count_Cards As Integer

    ''' <summary>
    ''' Private field of Boots_2014_Form that Afficher_Boots_Datas keeps here too: the number of boots
    ''' listed from TableBoots.
    ''' </summary>
    Dim NB_Boots As Integer

#Region "Search tab lists"

    Private Sub AfficherPositionComboSelec()
        ' The twelve positions tb4(0) to tb4(11), as the OF2010 and CSV tabs list them.
        For i As Integer = 0 To 11
            ComboSelec.Items.Add(tb4(i))
        Next
    End Sub

    Private Sub AfficherCapacitesComboSelec()
        ' The 29 abilities tb2(0) to tb2(28); the combo index is the ability number searched.
        For i As Integer = 0 To 28
            ComboSelec.Items.Add(tb2(i))
        Next
    End Sub

    Private Sub AfficherCapacitesSpecialesComboSelec()
        ' The 56 special abilities tb5(0) to tb5(55); the combo index is the skill number searched.
        For i As Integer = 0 To 55
            ComboSelec.Items.Add(tb5(i))
        Next
    End Sub

    ''' <summary>
    ''' Lists the teams of DtTeam in the language of the option file; item k is team row k, the
    ''' index TriJoueursParEquipe receives.
    ''' </summary>
    Private Sub AfficherEquipesOF1()
        ComboSelec.Items.Clear()
        Dim Column As String
        Select Case Language_OF
            Case "French", "German", "Italian", "Spanish", "Portugues"
                Column = "Teamname_" & Language_OF
            Case Else
                Column = "Teamname1"
        End Select
        For k As Integer = 0 To DtTeam.Rows.Count - 1
            ComboSelec.Items.Add(DtTeam.Rows(k)(Column))
        Next
    End Sub

    ''' <summary>
    ''' Lists the players of team Index. The team is loaded into TableFormationListPlayer even for
    ''' -1; slots holding 0 are empty and skipped.
    ''' </summary>
    Private Sub TriJoueursParEquipe(ByVal Index As Integer)
        ListPlayer.Items.Clear()
        ChargerTeamdansTableFormationListPlayer(Index)
        If Index < 0 Then Exit Sub

        For i As Integer = 0 To 31
            Dim Player_Index As Integer = CInt(TableFormationListPlayer.Rows(i)("Index"))
            If Player_Index > 0 Then
                ListPlayer.Items.Add(table.Rows(Player_Index)("Nom"))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Lists the pairs of players whose six physical stats (attack, defence, balance, stamina, top
    ''' speed, acceleration) are all equal: both names of each pair, in ListPlayer and in
    ''' tableDuplicate2 (list item k is table row k).
    ''' </summary>
    Private Sub TriJoueursDuplicate2()
        tableDuplicate2 = New DataTable
        tableDuplicate2.Columns.Add("Nom", Type.GetType("System.String"))
        tableDuplicate2.Columns.Add("Index", Type.GetType("System.Int16"))
        ListPlayer.Items.Clear()

        vuetriee = New DataView(table)
        vuetriee.Sort = "Index ASC"
        vuetriee.RowFilter = "PlayerID >0 and Nom <> '' "

        Dim Stats() As String = {"Attaque", "Defense", "Equilibre", "ConditionPhysique", "VitesseMaximum", "Acceleration"}
        Dim Total As Integer = vuetriee.Count
        For i As Integer = 0 To Total - 1
            For l As Integer = i + 1 To Total - 1
                Dim Same As Boolean = True
                For Each Stat As String In Stats
                    If vuetriee(i)(Stat) <> vuetriee(l)(Stat) Then
                        Same = False
                        Exit For
                    End If
                Next
                If Same Then
                    For Each Player As Integer In New Integer() {i, l}
                        row = tableDuplicate2.NewRow()
                        row("Nom") = vuetriee(Player)("Nom")
                        row("Index") = vuetriee(Player)("Index")
                        tableDuplicate2.Rows.Add(row)
                        ListPlayer.Items.Add(vuetriee(Player)("Nom"))
                    Next
                End If
            Next
        Next
    End Sub

#End Region

#Region "Second option file (PES 2010)"

    ''' <summary>
    ''' Resets the four work tables of the second option file to 32 blank rows each (IDLigne = row
    ''' position), with the columns the OF2 readers and the team import fill.
    ''' </summary>
    Private Sub Remplir_Tables_Formations_OF2010()
        TableFormationListPlayer_OF2.Clear()
        TableFormationTMPImport_OF2.Clear()
        TableFormationTmpOF1.Clear()
        TableFormationTmp_OF2.Clear()

        Dim Numeric_Columns() As String = {"N°", "IDJoueur", "Index", "PlayerPositionX", "PlayerPositionY", "PlayerPosition",
            "FKL", "FKS", "FK2", "CKL", "CKR", "Pen", "Cap", "GamePlanA", "GamePlanB", "GamePlanX", "GamePlanY", "OverlapCB",
            "JoueurMontantAttaque", "PlayerSupport", "SupportRange", "PositionSwitch", "AttackingStyle", "Pressing",
            "DefensiveLine", "Compactness", "DefensiveStrategy"}

        For i As Integer = 0 To 31
            Arow = TableFormationListPlayer_OF2.NewRow
            Arow("IDJoueur") = 0
            Arow("N°") = 0
            Arow("Index") = 0
            Arow("IDLigne") = i
            TableFormationListPlayer_OF2.Rows.Add(Arow)
        Next

        For Each Work_Table As DataTable In New DataTable() {TableFormationTMPImport_OF2, TableFormationTmpOF1, TableFormationTmp_OF2}
            For i As Integer = 0 To 31
                Arow = Work_Table.NewRow
                Arow("Nom") = ""
                Arow("IDLigne") = i
                Arow("PositionEnre") = ""
                For Each Column As String In Numeric_Columns
                    If Work_Table.Columns.Contains(Column) Then Arow(Column) = 0
                Next
                ' As in the other years, the two extra attacking-run players start unset (255).
                If Work_Table.Columns.Contains("JoueurMontantAttaque2") Then Arow("JoueurMontantAttaque2") = 255
                If Work_Table.Columns.Contains("JoueurMontantAttaque3") Then Arow("JoueurMontantAttaque3") = 255
                Work_Table.Rows.Add(Arow)
            Next
        Next
    End Sub

    ''' <summary>
    ''' ID of the first option file's player whose ID is IDPlayer, or 0 when the first option file
    ''' has none: the team import then links that player instead of copying the OF2 one.
    ''' </summary>
    Private Function Find_Player_Existe_Deja_2010(ByVal IDPlayer As Integer) As Integer
        If IDPlayer <= 0 Then Return 0
        Dim Found() As DataRow = table.Select("PlayerID = " & IDPlayer)
        If Found.Length = 0 Then Return 0
        Return CInt(Found(0)("PlayerID"))
    End Function

    ''' <summary>
    ''' Shows the 26 abilities of player Index of the second option file, in file order (attack to
    ''' teamwork), in Label1208 down to Label1183, the labels AffichageCouleurTextbox_OF2010 colours.
    ''' </summary>
    Private Sub Afficher_Player_OF2010(ByVal Index As Integer)
        Dim Abilities() As String = {"Attaque", "Defense", "Equilibre", "ConditionPhysique", "VitesseMaximum", "Acceleration",
            "Reaction", "Agilite", "PrDribble", "VtDribble", "PrPasseCourte", "VtPasseCourte", "PrPasseLongue", "VtPasseLongue",
            "PrecisionTir", "PuissanceTir", "TechniqueTir", "PrecisionCF", "Effet", "Tete", "Detente", "Technique",
            "Agressivite", "Mental", "TechniqueGardien", "Jeud'equipe"}
        Dim Labels() As Label = {Label1208, Label1207, Label1206, Label1205, Label1204, Label1203, Label1202, Label1201,
            Label1200, Label1199, Label1198, Label1197, Label1196, Label1195, Label1194, Label1193, Label1192, Label1191,
            Label1190, Label1189, Label1188, Label1187, Label1186, Label1185, Label1184, Label1183}
        Dim Player_Row As DataRow = TableJoueurs_OF2.Rows(Index)
        For i As Integer = 0 To Abilities.Length - 1
            Labels(i).Text = CStr(Player_Row(Abilities(i)))
        Next
    End Sub

    ''' <summary>
    ''' Writes every row of TableJoueurs_OF2 back into its player record (the inverse of
    ''' Read_data_players_OF2010, with its arrays and offset) and the record into src_OF2010 at
    ''' Offset_OF_Players_2010 + 220 * Index.
    ''' </summary>
    Private Sub Save_Players_OF2010()
        For Each Player_Row As DataRow In TableJoueurs_OF2.Rows
            Dim i As Integer = CInt(Player_Row("Index"))
            pl10.playerData = players_OF2010(i)
            pl10.PlayedID = Player_Row("PlayerID")
            pl10.PlayerName = Player_Row("Nom")
            pl10.ShirtName = Player_Row("NomDos")
            pl10.CallName = Player_Row("Commentaire")
            pl10.ActiveCallname = Player_Row("ActiveCallname")
            pl10.Spacing = Player_Row("EspacementLettre")
            pl10.Nationality = Player_Row("Nationalite")
            pl10.Age = Player_Row("Age")
            pl10.StrongerFoot = Player_Row("PiedFort")
            pl10.Injury = Player_Row("FrequenceBlessure")
            pl10.GrowthType = Player_Row("TypedeProgression")
            pl10.Reputation = Player_Row("Reputation")
            pl10.Attack_Level = Player_Row("Attack_Level")
            pl10.FavouredSide = Player_Row("Coteprefere")
            pl10.Registered = Player_Row("Positionenregistree")
            pl10.CF = Player_Row("AV")
            pl10.SS = Player_Row("SA")
            pl10.WF = Player_Row("AI")
            pl10.AMF = Player_Row("MO")
            pl10.SMF = Player_Row("ML")
            pl10.CMF = Player_Row("MC")
            pl10.WB = Player_Row("AL")
            pl10.DMF = Player_Row("MdF")
            pl10.SB = Player_Row("AR")
            pl10.CB = Player_Row("SAC")
            pl10.CWP = Player_Row("LAC")
            pl10.GK = Player_Row("GB")
            pl10.Attack = Player_Row("Attaque")
            pl10.Defence = Player_Row("Defense")
            pl10.BodyBalance = Player_Row("Equilibre")
            pl10.TopSpeed = Player_Row("VitesseMaximum")
            pl10.Stamina = Player_Row("ConditionPhysique")
            pl10.Acceleration = Player_Row("Acceleration")
            pl10.Response = Player_Row("Reaction")
            pl10.Agility = Player_Row("Agilite")
            pl10.DribbleAcc = Player_Row("PrDribble")
            pl10.DribbleSpeed = Player_Row("VtDribble")
            pl10.ShortPassAcc = Player_Row("PrPasseCourte")
            pl10.ShortPassSpeed = Player_Row("VtPasseCourte")
            pl10.LongPassAcc = Player_Row("PrPasseLongue")
            pl10.LongPassSpeed = Player_Row("VtPasseLongue")
            pl10.ShootAcc = Player_Row("PrecisionTir")
            pl10.ShootPower = Player_Row("PuissanceTir")
            pl10.ShootTechnique = Player_Row("TechniqueTir")
            pl10.FKAcc = Player_Row("PrecisionCF")
            pl10.Swerve = Player_Row("Effet")
            pl10.Header = Player_Row("Tete")
            pl10.Jump = Player_Row("Detente")
            pl10.Technique = Player_Row("Technique")
            pl10.Aggression = Player_Row("Agressivite")
            pl10.Mentality = Player_Row("Mental")
            pl10.GKSkill = Player_Row("TechniqueGardien")
            pl10.TeamWork = Player_Row("Jeud'equipe")
            pl10.ConditionFitness = Player_Row("Endurance")
            pl10.WeakFootAcc = Player_Row("PrPiedFaible")
            pl10.WeakFootFreq = Player_Row("FrPiedFaible")
            pl10.P01 = Player_Row("P01")
            pl10.P02 = Player_Row("P02")
            pl10.P03 = Player_Row("P03")
            pl10.P04 = Player_Row("P04")
            pl10.P05 = Player_Row("P05")
            pl10.P06 = Player_Row("P06")
            pl10.P07 = Player_Row("P07")
            pl10.P08 = Player_Row("P08")
            pl10.P09 = Player_Row("P09")
            pl10.P10 = Player_Row("P10")
            pl10.P11 = Player_Row("P11")
            pl10.P12 = Player_Row("P12")
            pl10.P13 = Player_Row("P13")
            pl10.P14 = Player_Row("P14")
            pl10.P15 = Player_Row("P15")
            pl10.P16 = Player_Row("P16")
            pl10.P17 = Player_Row("P17")
            pl10.P18 = Player_Row("P18")
            pl10.P19 = Player_Row("P19")
            pl10.P20 = Player_Row("P20")
            pl10.P21 = Player_Row("P21")
            pl10.Dribbling = Player_Row("Dribble")
            pl10.TacticalDribbling = Player_Row("Garderleballonendribble")
            pl10.Positionning = Player_Row("Placement")
            pl10.Reaction = Player_Row("Reflexe")
            pl10.Playmaking = Player_Row("Leader")
            pl10.Passing = Player_Row("Passeur")
            pl10.Scoring = Player_Row("Buteur")
            pl10.Shot1on1 = Player_Row("Buteur1contre1")
            pl10.PostPlayer = Player_Row("Joueurdepointe")
            pl10.DFPositionning = Player_Row("Lignes")
            pl10.ShootFromDistance = Player_Row("Tiraucentre")
            pl10.Side = Player_Row("Cote")
            pl10.Centre = Player_Row("Centre")
            pl10.Penalties = Player_Row("Penalty")
            pl10.OneTouchPass = Player_Row("Passesanscontrole")
            pl10.OutsideOfTheBoot = Player_Row("Exterieur")
            pl10.Marking = Player_Row("Marquage")
            pl10.SlidingTackle = Player_Row("TacleGlisse")
            pl10.Covering = Player_Row("Couverture")
            pl10.DFControl = Player_Row("Defenseenligne")
            pl10.PenaltyStopper = Player_Row("Gardiensurpenalty")
            pl10.Stopper1on1 = Player_Row("Gardien1contre1")
            pl10.LongThrow = Player_Row("ToucheLongue")
            pl10.S21 = Player_Row("S21")
            pl10.CR7 = Player_Row("CRonaldoDribble")
            pl10.FlipFlap = Player_Row("FlipFlapDribble")
            pl10.Chip_Ball = Player_Row("ChipBall")
            pl10.Special_Step_Over = Player_Row("SpecialStepOver")
            pl10.Cruyff_Turn = Player_Row("CruyffTurn")
            pl10.One_Footed_Roulette = Player_Row("OneFootedRoulette")
            pl10.Classical_Roulette = Player_Row("ClassicalRoulette")
            pl10.Special_Curling_Shot = Player_Row("SpecialCurling")
            pl10.HairSlot = Player_Row("HairSlot")
            pl10.Hair_Color1_R = Player_Row("Hair_Color1_R")
            pl10.Hair_Color2_G = Player_Row("Hair_Color2_G")
            pl10.Hair_Color3_B = Player_Row("Hair_Color3_B")
            pl10.Accessory_Hair_Color1_R = Player_Row("Accessory_Hair_Color1_R")
            pl10.Accessory_Hair_Color2_G = Player_Row("Accessory_Hair_Color2_G")
            pl10.Accessory_Hair_Color3_B = Player_Row("Accessory_Hair_Color3_B")
            pl10.FaceSlot = Player_Row("FaceSlot")
            pl10.FaceMode = Player_Row("FaceMode")
            pl10.Activation = Player_Row("Activation")
            pl10.ActivationDefault = Player_Row("BootKitserver")
            pl10.HasLinkedHair = Player_Row("LinkingHair")
            pl10.HasLinkedFace = Player_Row("LinkingFace")
            pl10.SkinColor = Player_Row("SkinColor")
            pl10.SkinTexture = Player_Row("SkinTexture")
            pl10.Wrinkles = Player_Row("Wrinkles")
            pl10.Profile_Jawbone_Shape = Player_Row("Profile_Jawbone_Shape")
            pl10.Cheekbone_Size = Player_Row("Cheekbone_Size")
            pl10.Profile_Cheek_Shape = Player_Row("Profile_Cheek_Shape")
            pl10.Face_Size = Player_Row("Face_Size")
            pl10.Face_Position = Player_Row("Face_Position")
            pl10.Brows = Player_Row("Brows")
            pl10.Brows_Angle = Player_Row("Brows_Angle")
            pl10.Brows_Height = Player_Row("Brows_Height")
            pl10.Eyebrow_Spacing = Player_Row("Eyebrow_Spacing")
            pl10.Eyebrow_Lenght = Player_Row("Eyebrow_Lenght")
            pl10.Brows_Depth_Between = Player_Row("Brows_Depth_Between")
            pl10.Eyes = Player_Row("Eyes")
            pl10.Bottom_Eyelid = Player_Row("Bottom_Eyelid")
            pl10.Eyelid_Shape = Player_Row("Eyelid_Shape")
            pl10.Eye_Corner_Height = Player_Row("Eye_Corner_Height")
            pl10.Eye_Size_Lenght = Player_Row("Eye_Size_Lenght")
            pl10.Eyes_Size_Width = Player_Row("Eye_Size_Width")
            pl10.Eye_Position_Height = Player_Row("Eye_Position_Height")
            pl10.Eye_Position_Gap_Between_Eyes = Player_Row("Eye_Position_Distance")
            pl10.Eyes_Angle = Player_Row("Eyes_Angle")
            pl10.Eyes_Depth = Player_Row("Eyes_Depth")
            pl10.Eyes_Pupil_Size = Player_Row("Pupil_Size")
            pl10.Eyes_Pupil_Height = Player_Row("Pupil_Height")
            pl10.EyesColor1 = Player_Row("Eye_Colour1")
            pl10.EyesColor2 = Player_Row("Eye_Colour2")
            pl10.Ears_Shape_Vertical = Player_Row("Ears_Shape_Vertical")
            pl10.Ears_Shape_Horizontal = Player_Row("Ears_Shape_Horizontal")
            pl10.Ears_Size_Lenght = Player_Row("Ears_Size_Lenght")
            pl10.Ears_Size_Width = Player_Row("Ears_Size_Width")
            pl10.Nose_Depth_Size1 = Player_Row("Nose_Depth_Size1")
            pl10.Nose_Depth_Size2 = Player_Row("Nose_Depth_Size2")
            pl10.Nose_Base_Width = Player_Row("Nose_Base_Width")
            pl10.Nose_Lenght = Player_Row("Nose_Lenght")
            pl10.Nose_Width = Player_Row("Nose_Width")
            pl10.Nose_Angle = Player_Row("Nose_Tip_Angle")
            pl10.Nostril_Shape_Angle = Player_Row("Nostril_Shape_Angle")
            pl10.Nostril_Shape_Thickness = Player_Row("Nostril_Shape_Thickness")
            pl10.Nostril_Size = Player_Row("Nostril_Size")
            pl10.Mouth_Type = Player_Row("Mouth_Type")
            pl10.Mouth_Width = Player_Row("Mouth_Width")
            pl10.Mouth_Position = Player_Row("Mouth_Position")
            pl10.Mouth_Depth_Lip_Protusion = Player_Row("Mouth_Depth_Lip_Protusion")
            pl10.Mouth_Depth = Player_Row("Mouth_Depth")
            pl10.Mouth_Upper_Lip_Thickness = Player_Row("Mouth_Upper_Lip_Thickness")
            pl10.Mouth_Upper_Lip_Shape = Player_Row("Mouth_Upper_Lip_Shape")
            pl10.Mouth_Lower_Lip_Thickness = Player_Row("Mouth_Lower_Lip_Thickness")
            pl10.Mouth_Lower_Lip_Shape = Player_Row("Mouth_Lower_Lip_Shape")
            pl10.Mouth_Corner_Position = Player_Row("Mouth_Corner_Position")
            pl10.Jaw_Lenght = Player_Row("Jaw_Lenght")
            pl10.Jaw_Width = Player_Row("Jaw_Width")
            pl10.Jaw_Depth = Player_Row("Jaw_Depth")
            pl10.Beard_Type = Player_Row("Beard")
            pl10.Beard_Darkness = Player_Row("Beard_Darkness")
            pl10.Beard_Color1_R = Player_Row("Beard_Color1_R")
            pl10.Beard_Color2_G = Player_Row("Beard_Color2_G")
            pl10.Beard_Color3_B = Player_Row("Beard_Color3_B")
            pl10.Height = Player_Row("Taille")
            pl10.Weight = Player_Row("Poids")
            pl10.Neck_Lenght = Player_Row("NeckLength")
            pl10.Neck_Size = Player_Row("NeckWidth")
            pl10.Shoulder_Height = Player_Row("ShoulderHeight")
            pl10.Shoulder_Width = Player_Row("ShoulderWidth")
            pl10.Chest_Measurement = Player_Row("Chest")
            pl10.Waist_Size = Player_Row("Waist")
            pl10.Arm_Size = Player_Row("Arm")
            pl10.Thigh_Size = Player_Row("LegCirc")
            pl10.Calf_Size = Player_Row("Calf")
            pl10.Leg_Lenght = Player_Row("LegLength")
            pl10.Head_Lenght = Player_Row("HeadLength")
            pl10.Head_Width = Player_Row("HeadWidth")
            pl10.Head_Depth = Player_Row("HeadDepth")
            pl10.Boot = Player_Row("Boots")
            pl10.Gloves = Player_Row("Gloves")
            pl10.FriendshipBraceletRight = Player_Row("FBR")
            pl10.FriendshipBraceletRightColour = Player_Row("CFBR")
            pl10.FriendshipBraceletLeft = Player_Row("FBL")
            pl10.FriendshipBraceletLeftColour = Player_Row("CFBL")
            pl10.WristbandRight = Player_Row("WBR")
            pl10.WristbandRightColour = Player_Row("CWBR")
            pl10.WristbandLeft = Player_Row("WBL")
            pl10.WristbandLeftColour = Player_Row("CWBL")
            pl10.Undershorts = Player_Row("UnderShort")
            pl10.UndershortsColour = Player_Row("ColorUnderShort")
            pl10.Tape = Player_Row("Tape")
            pl10.UniformSocks = Player_Row("UniformSocks")
            pl10.UniformSleeves = Player_Row("UniformSleeves")
            pl10.Untucked_shirt = Player_Row("Untucked")
            pl10.Tight_Kit = Player_Row("Tight_kit")
            pl10.DribblingStyle = Player_Row("MouvDribble")
            pl10.FreeKickStyle = Player_Row("CoupFranc")
            pl10.PenaltyKickStyle = Player_Row("TirauBut")
            pl10.DropKickStyle = Player_Row("Degagement")
            pl10.GoalCelebration1 = Player_Row("Danseapresbut1")
            pl10.GoalCelebration2 = Player_Row("Danseapresbut2")
            Buffer.BlockCopy(players_OF2010(i), 0, src_OF2010, Offset_OF_Players_2010 + Data_Players_Lenght_2010 * i, Data_Players_Lenght_2010)
        Next
    End Sub

#End Region

#Region "Teams, banners, option"

    ''' <summary>
    ''' Version of the database just read: the version word of the players section (Un04_dt04_Unz),
    ''' read as ModuleBase's Get_Version_File reads a file's version.
    ''' </summary>
    Private Sub Lire_DB_Version()
        DB_Version = Get_Version_File(Un04_dt04_Unz)
    End Sub

    ''' <summary>
    ''' Shows the manager entry of the selected team (the Table_Teams_Manager_2013 rows with its
    ''' ID) in Table_Teams_Manager; the panel is usable only when the team has one.
    ''' </summary>
    Private Sub Afficher_Teams_Manager()
        Table_Teams_Manager = Team_Rows(Parametres_Generaux.Main_Form.Table_Teams_Manager_2013, "ID")
        Panel_Teams_Manager.Enabled = Table_Teams_Manager.Rows.Count > 0
    End Sub

    ''' <summary>
    ''' Same for the location entry of the selected team (Table_Teams_Location_2013).
    ''' </summary>
    Private Sub Afficher_Teams_Location()
        Table_Teams_Location = Team_Rows(Parametres_Generaux.Main_Form.Table_Teams_Location_2013, "ID_Team")
        Panel_Team_Location.Enabled = Table_Teams_Location.Rows.Count > 0
        Afficher_Team_Location_Map()
    End Sub

    Private Function Team_Rows(ByVal Source As DataTable, ByVal ID_Column As String) As DataTable
        Dim Index As Integer = ListTeam.SelectedIndex
        Dim Result As DataTable = Source.Clone()
        If Index >= 0 Then
            For Each Team_Row As DataRow In Source.Select(ID_Column & " = " & CInt(DtTeam.Rows(Index)("ID")))
                Result.ImportRow(Team_Row)
            Next
        End If
        Return Result
    End Function

    ''' <summary>
    ''' As Main_2014_Form's: the teams database file is written with the option file when it is
    ''' auto-loaded and set.
    ''' </summary>
    Private Sub Save_Option_OF()
        If AutoLoad_Teams_Data_DB = True AndAlso Path_Teams_Data_DB_2013 <> "" Then
            Teams_DB_Datas_2013.Save_Teams_DB_Datas_As_File()
        End If
    End Sub

#End Region

#Region "Images"

    ''' <summary>
    ''' Lists the faces the database holds for findFacein_dt0c: one row of tableFaceCV06 per face
    ''' subfile of dt0c (First_Face_Slot to First_Face_Slot + NB_Faces - 1, as read by Read_dt0c)
    ''' that is not empty, with its slot and its subfile name.
    ''' </summary>
    Private Sub LoadFaceCV06()
        tableFaceCV06 = New DataTable
        tableFaceCV06.Columns.Add("FaceSlot", Type.GetType("System.String"))
        tableFaceCV06.Columns.Add("FaceName", Type.GetType("System.String"))

        Dim Last_Slot As Integer = Math.Min(First_Face_Slot + NB_Faces, table_dt0c.Rows.Count) - 1
        For Slot As Integer = First_Face_Slot To Last_Slot
            If CLng(table_dt0c.Rows(Slot)("Taille")) > 0 Then
                Dim Face_Row As DataRow = tableFaceCV06.NewRow()
                Face_Row("FaceSlot") = CStr(Slot)
                Face_Row("FaceName") = "unnamed_" & Slot
                tableFaceCV06.Rows.Add(Face_Row)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Adds the alpha of the palette (tRNSpng) to an 8-bit PNG written by ConvertBMP: a tRNS chunk
    ''' (length, type, data, CRC-32 of type and data, big-endian) goes in before the first IDAT
    ''' chunk, after PLTE, where the PNG format places it. A file with no palette or with a tRNS
    ''' chunk already is left as it is.
    ''' </summary>
    Private Sub TransparenceAlphaPNG(ByVal Path_PNG As String)
        Dim PNG As Byte() = File.ReadAllBytes(Path_PNG)
        Dim Position As Integer = 8
        Dim Has_Palette As Boolean = False
        Do While Position + 8 <= PNG.Length
            Dim Chunk_Lenght As Integer = (CInt(PNG(Position)) << 24) Or (CInt(PNG(Position + 1)) << 16) Or (CInt(PNG(Position + 2)) << 8) Or PNG(Position + 3)
            Dim Chunk_Type As String = System.Text.Encoding.ASCII.GetString(PNG, Position + 4, 4)
            If Chunk_Type = "PLTE" Then Has_Palette = True
            If Chunk_Type = "tRNS" Then Exit Sub
            If Chunk_Type = "IDAT" Then Exit Do
            Position += 12 + Chunk_Lenght
        Loop
        If Not Has_Palette OrElse Position + 8 > PNG.Length Then Exit Sub

        Dim Type_Data(3 + tRNSpng.Length) As Byte
        System.Text.Encoding.ASCII.GetBytes("tRNS").CopyTo(Type_Data, 0)
        tRNSpng.CopyTo(Type_Data, 4)
        InitCRC()
        HashCore(Type_Data)
        Dim CRC As Byte() = HashFinal()
        Array.Reverse(CRC)
        Dim Lenght_Field As Byte() = BitConverter.GetBytes(tRNSpng.Length)
        Array.Reverse(Lenght_Field)

        Using Output As New MemoryStream
            Output.Write(PNG, 0, Position)
            Output.Write(Lenght_Field, 0, 4)
            Output.Write(Type_Data, 0, Type_Data.Length)
            Output.Write(CRC, 0, 4)
            Output.Write(PNG, Position, PNG.Length - Position)
            File.WriteAllBytes(Path_PNG, Output.ToArray())
        End Using
    End Sub

#End Region

End Class
