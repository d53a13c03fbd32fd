' Loads a PES 2012 option file into memory and spreads its fixed-size records over the main form's
' DataTables: players, teams, kits, rosters with shirt numbers, formations, plus a team-ID list
' read from a semicolon text file. Charger_OF2_2012 drives the load, and its call order matters.
' The ID-team list must come before the team reader, which uses it for Order_Base. Teams must come
' before kits, rosters and formations, which write back into team rows found by IDTeam. Players
' and rosters must come before FindPlayerInTeamAndClub_OF2_2012, which links the two. Each reader
' copies one block of src_OF2012 at a fixed offset, cuts it into per-team or per-player slices,
' and hands each slice to a shared parser object whose properties fill one row. The Find_Index_*
' helpers filter a DataView by ID and return the row's "Index" as text, or "" when nothing
' matches.
Imports System.IO

Module PES2012_OF2
    ' Ce module permet de lire les data de l'OF2012
    Private row As DataRow

#Region "Lecture data du file"

    ''' <summary>
    ''' Entry point for loading a 2012 option file. The size check runs first and ends the load on
    ''' failure. Then the DLC and game versions are detected, because the ID-team reader picks its
    ''' config file from Version_DLC_OF_2012. After that the table readers run in dependency order.
    ''' </summary>
    Public Sub Charger_OF2_2012(ByVal filename As String)

        ' False covers both a file of the wrong size and a file that could not be read. In either
        ' case src_OF2012 still holds the previous bytes, so nothing below may run.
        Dim loaded As Boolean = Load_OF2012(filename)

        If loaded = False Then
            MyLog.Write("Wrong file loaded", cLog.LEVEL._ERROR)
            ' The same message is shown whatever the cause. The second box gives the expected size
            ' so the user can compare it with the file on disk.
            MessageBox.Show("WRONG FILE" & vbLf & "The file is corrupted or open" & " [PC] " & Original_OF_Name_2012, "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Error)
            MsgBox("The file should have : " & OF_Lenght_2012 & " octets")
            ' On failure the tables keep whatever an earlier load left in them, and Path_OF2012
            ' keeps its earlier value.
            Exit Sub
        ElseIf loaded = True Then
            '
            ' Détection de la version de la DLC
            '

            Version_DLC_OF_2012 = Get_DLC_Version_OF2012(src_OF2012)

            '
            ' Détection de la version du jeu
            '

            Version_Game_OF_2012 = Get_Game_Version_OF2012(src_OF2012)


            ' Chargement des nationalités
            LireIDTeams_OF2_2012()

            Remplir_Tables_Formations_OF2012()

            Lire_Nationalite_2012()


            ' Mise a jour de la table des joueurs
            Read_data_players_OF2_2012()

            ' Mise a jour de la table des équipes
            Lire_Teamname_OF2_2012()

            ' Kits write into existing team rows by IDTeam, so Table_Teams_2012 must already hold
            ' the rows built by Lire_Teamname_OF2_2012. A team without a matching kit record keeps
            ' the zero defaults set there.
            Lire_Kits_OF2_2012()

            ' Besides the rosters table, this fills rosters_OF2_2012 and numbers_OF2_2012, which
            ' FindPlayerInTeamAndClub_OF2_2012 reads slot by slot.
            Lire_Rosters_Numbers_OF2_2012()

            ' Formations also only set a column on existing team rows, so this must run after the
            ' team reader.
            Lire_Formations_OF2_2012()

            ' Runs last because it needs the player table (PlayerID and Index), the team table,
            ' the rosters table and the ID-team list all filled.
            FindPlayerInTeamAndClub_OF2_2012()

            MyLog.Write("[PES 2012] OF2 loaded", cLog.LEVEL._NORMAL)
            Main_Form.ToolStripStatusLabel_Infos.Text = "[PES 2012] OF2 loaded !"

            ' Set only after every reader has returned. If any reader throws, the stored path
            ' still points to the earlier file.
            Path_OF2012 = filename

            If Transfers_Form_Load = True Then
            End If
        End If


    End Sub


    ''' <summary>
    ''' Reads a 2012 option file into src_OF2012. Every 2012 offset assumes the exact length
    ''' OF_Lenght_2012, so a file of any other size is refused and src_OF2012 keeps its bytes.
    ''' </summary>
    Public Function Load_OF2012(ByVal filename As String) As Boolean
        Try
            ' ReadAllBytes throws for a missing, locked or unreadable file. The Catch below turns
            ' that into a logged False, so the caller never sees the exception.
            Dim File_Data As Byte() = File.ReadAllBytes(filename)
            If File_Data.Length <> OF_Lenght_2012 Then
                Return False
            End If
            ' The new array replaces the whole buffer. Every reader slices this one array, so its
            ' length is what keeps all the fixed offsets inside it.
            src_OF2012 = File_Data
            Return True
        Catch ex As Exception
            MyLog.Write("[PES 2012] Option File not loaded : " & ex.Message, cLog.LEVEL._ERROR)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Rebuilds the player table from the player block: NB_Max_Players_OF_2012 records of
    ''' Data_Players_Lenght_2012 bytes each. Record p starts at Offset_OF_Players_2012 + p *
    ''' Data_Players_Lenght_2012 in the file and becomes the row with Index p. Team links and shirt
    ''' numbers start as placeholders and are filled later by FindPlayerInTeamAndClub_OF2_2012.
    ''' </summary>
    Public Sub Read_data_players_OF2_2012()


        ' Clear table players
        Main_Form.Table_Players_2012.Clear()

        ' VB array bounds are inclusive, so the "- 1" gives exactly NB_Max_Players_OF_2012 *
        ' Data_Players_Lenght_2012 bytes. For example, 3 records of 4 bytes give ReDim(11), which
        ' is 12 bytes.
        ReDim Players_Data_OF2_2012(NB_Max_Players_OF_2012 * Data_Players_Lenght_2012 - 1)
        ' Buffer.BlockCopy throws ArgumentException if offset plus count runs past the end of
        ' src_OF2012. The exact-length check in Load_OF2012 is what this copy relies on.
        Buffer.BlockCopy(src_OF2012, Offset_OF_Players_2012, Players_Data_OF2_2012, 0, NB_Max_Players_OF_2012 * Data_Players_Lenght_2012)

        For p As Integer = 0 To NB_Max_Players_OF_2012 - 1
            ' Only the inner array is resized here, so players_OF2_2012 must already have at least
            ' NB_Max_Players_OF_2012 slots. Each record gets its own array, which the module keeps
            ' after the loop.
            ReDim players_OF2_2012(p)(Data_Players_Lenght_2012 - 1)
            Buffer.BlockCopy(Players_Data_OF2_2012, Data_Players_Lenght_2012 * p, players_OF2_2012(p), 0, Data_Players_Lenght_2012)
            ' pl12 is a single shared parser. Its properties read from the array assigned here, so
            ' every property used below refers to record p until the next iteration reassigns it.
            pl12.playerData = players_OF2_2012(p)

            ' On remplit un row de la table players
            row = Main_Form.Table_Players_2012.NewRow()

            ' On remplit une ligne de la table players
            row("Index") = p
            row("PlayerID") = pl12.PlayedID
            row("First_ID") = pl12.FirstID
            row("Fake_ID") = pl12.FakeID
            row("PlayerType") = pl12.PlayedType
            row("Japanese_Name") = pl12.Player_Japanese_Name
            row("Nom") = pl12.PlayerName
            row("NomDos") = pl12.ShirtName
            row("Commentaire") = pl12.CallName
            row("ActiveCallname") = pl12.ActiveCallname
            row("EspacementLettre") = pl12.Spacing
            row("Nationalite") = pl12.Nationality
            row("Age") = pl12.Age
            row("PiedFort") = pl12.StrongerFoot
            row("FrequenceBlessure") = pl12.Injury
            row("TypedeProgression") = pl12.GrowthType
            row("Attack_Level") = pl12.Attack_Level
            row("Reputation") = pl12.Reputation
            row("GK") = pl12.GK
            row("RB") = pl12.RB
            row("CB") = pl12.CB
            row("SW") = pl12.SW
            row("LB") = pl12.LB
            row("RMF") = pl12.RMF
            row("AMF") = pl12.AMF
            row("CMF") = pl12.CMF
            row("DMF") = pl12.DMF
            row("LMF") = pl12.LMF
            row("RWF") = pl12.RWF
            row("SS") = pl12.SS
            row("CF") = pl12.CF
            row("LWF") = pl12.LWF
            row("Coteprefere") = pl12.FavouredSide
            row("Positionenregistree") = pl12.Registered_Position
            row("Attaque") = pl12.Attack
            row("Defense") = pl12.Defence
            row("Equilibre") = pl12.BodyBalance
            row("VitesseMaximum") = pl12.TopSpeed
            row("ConditionPhysique") = pl12.Stamina
            ' Several columns are fed from properties with different names, for example
            ' Acceleration from Defence_Resistance, Agressivite from Attack_Resistance, and the S
            ' and H series into named columns. The column names are what the rest of the program
            ' reads, so change them only together with their users.
            row("Acceleration") = pl12.Defence_Resistance
            row("Reaction") = pl12.Response
            row("Agilite") = pl12.Agility
            row("PrDribble") = pl12.DribbleAcc
            row("VtDribble") = pl12.DribbleSpeed
            row("PrPasseCourte") = pl12.ShortPassAcc
            row("VtPasseCourte") = pl12.ShortPassSpeed
            row("PrPasseLongue") = pl12.LongPassAcc
            row("VtPasseLongue") = pl12.LongPassSpeed
            row("PrecisionTir") = pl12.ShootAcc
            row("PuissanceTir") = pl12.ShootPower
            row("TechniqueTir") = pl12.ShootTechnique
            row("PrecisionCF") = pl12.FKAcc
            row("Effet") = pl12.Swerve
            row("Tete") = pl12.Header
            row("Detente") = pl12.Jump
            row("Technique") = pl12.Technique
            row("Agressivite") = pl12.Attack_Resistance
            row("Mental") = pl12.Mentality
            row("TechniqueGardien") = pl12.GKSkill
            row("Jeud'equipe") = pl12.TeamWork
            row("Endurance") = pl12.ConditionFitness
            row("PrPiedFaible") = pl12.WeakFootAcc
            row("FrPiedFaible") = pl12.WeakFootFreq
            row("P01") = pl12.P01
            row("P02") = pl12.P02
            row("P03") = pl12.P03
            row("P04") = pl12.P04
            row("P05") = pl12.P05
            row("P06") = pl12.P06
            row("P07") = pl12.P07
            row("P08") = pl12.P08
            row("P09") = pl12.P09
            row("P10") = pl12.P10
            row("P11") = pl12.P11
            row("P12") = pl12.P12
            row("P13") = pl12.P13
            row("P14") = pl12.P14
            row("P15") = pl12.P15
            row("P16") = pl12.P16
            row("P17") = pl12.P17
            row("P18") = pl12.P18
            row("Passesanscontrole") = pl12.S01
            row("Exterieur") = pl12.S02
            row("ToucheLongue") = pl12.S03
            row("S04") = pl12.S04
            row("S05") = pl12.S05
            row("S06") = pl12.S06
            row("S07") = pl12.S07
            row("S08") = pl12.S08
            row("S09") = pl12.S09
            row("S10") = pl12.S10
            row("S11") = pl12.S11
            row("S12") = pl12.S12
            row("S13") = pl12.S13
            row("S14") = pl12.S14
            row("Dribble") = pl12.Dribbling
            row("Garderleballonendribble") = pl12.TacticalDribbling
            row("Placement") = pl12.Positionning
            row("Leader") = pl12.Playmaking
            row("Buteur") = pl12.Scoring
            row("Joueurdepointe") = pl12.PostPlayer
            row("Lignes") = pl12.DFPositionning
            row("Tiraucentre") = pl12.ShootFromDistance
            row("Cote") = pl12.Side
            row("Centre") = pl12.Centre
            row("SpecialCurling") = pl12.Special_Curling_Shot
            row("P20") = pl12.P01_Overlapping_Run
            row("P21") = pl12.P02_Deep_Cover
            row("CruyffTurn") = pl12.S14_Cruyff_Turn
            row("ClassicalRoulette") = pl12.S15_Classical_Roulette
            row("OneFootedRoulette") = pl12.S16_One_Footed_Roulette
            row("FlipFlapDribble") = pl12.S17_FlipFlap
            row("CRonaldoDribble") = pl12.S18_CR7
            row("SpecialStepOver") = pl12.S19_Special_Step_Over
            row("ChipBall") = pl12.S20_Chip_Ball
            row("H21") = pl12.H21
            row("H22") = pl12.H22
            row("H23") = pl12.H23
            row("Reflexe") = pl12.H24
            row("Passeur") = pl12.H25
            row("Buteur1contre1") = pl12.H26
            row("Penalty") = pl12.H27
            row("Marquage") = pl12.H28
            row("TacleGlisse") = pl12.H29
            row("Couverture") = pl12.H30
            row("Defenseenligne") = pl12.H31
            row("Gardiensurpenalty") = pl12.H32
            row("Gardien1contre1") = pl12.H33

            row("HairSlot") = pl12.HairSlot
            row("HairMode") = pl12.HairMode
            row("Hair_Color1_R") = pl12.Hair_Color1_R
            row("Hair_Color2_G") = pl12.Hair_Color2_G
            row("Hair_Color3_B") = pl12.Hair_Color3_B
            row("Accessory_Hair_Color1_R") = pl12.Accessory_Hair_Color1_R
            row("Accessory_Hair_Color2_G") = pl12.Accessory_Hair_Color2_G
            row("Accessory_Hair_Color3_B") = pl12.Accessory_Hair_Color3_B


            row("FaceSlot") = pl12.FaceSlot
            row("FaceMode") = pl12.FaceMode
            row("Activation_Hair") = pl12.Activation_Hair
            row("Activation_Face") = pl12.Activation_Face
            row("LinkingHair") = pl12.HasLinkedHair
            row("LinkingFace") = pl12.HasLinkedFace


            row("SkinColor") = pl12.SkinColor
            row("SkinTexture") = pl12.SkinType
            row("Wrinkles") = pl12.Wrinkles
            row("Facial_Build") = pl12.Facial_Build
            row("Jaw_Width_Height") = pl12.Jaw_Width_Height
            row("Jaw_Width_Width") = pl12.Jaw_Width_Width
            row("Cheekbone_Size") = pl12.Cheekbone_Size
            row("Cheek_Size") = pl12.Cheek_Size
            row("Face_Size") = pl12.Face_Size
            row("Face_Position") = pl12.Face_Position
            row("Forehead") = pl12.Forehead
            row("Eyebrow_Shape") = pl12.Eyebrow_Shape
            row("Eyebrow_Thickness") = pl12.Eyebrow_Thickness
            row("Eyebrow_Type") = pl12.Eyebrow_Type
            row("Brows_Angle") = pl12.Brows_Angle
            row("Brows_Height") = pl12.Brows_Height
            row("Eyebrow_Spacing") = pl12.Eyebrow_Spacing

            row("Brow_Lenght") = pl12.Brow_Lenght
            row("Brows_Depth_Forehead") = pl12.Brows_Depth_Forehead
            row("Brows_Darkness") = pl12.Brows_Darkness
            row("Eyebrow_Color1_R") = pl12.Eyebrow_Color1_R
            row("Eyebrow_Color2_G") = pl12.Eyebrow_Color2_G
            row("Eyebrow_Color3_B") = pl12.Eyebrow_Color3_B
            row("Eyes") = pl12.Eyes
            row("Bottom_Eyelid") = pl12.Bottom_Eyelid
            row("Eye_Shape") = pl12.Eye_Shape
            row("Eye_Size_Upper") = pl12.Eye_Size_Upper
            row("Eye_Size_Lower") = pl12.Eye_Size_Lower
            row("Eye_Width") = pl12.Eye_Width
            row("Eye_Position_Height") = pl12.Eye_Position_Height
            row("Eye_Position_Distance") = pl12.Eye_Position_Distance
            row("Inner_Eye_Corner") = pl12.Inner_Eye_Corner
            row("Eye_Corner") = pl12.Eye_Corner
            row("Eyes_Depth") = pl12.Eyes_Depth
            row("Eyes_Pupil_Size") = pl12.Eyes_Pupil_Size
            row("Eyes_Pupil_Position_Vertical") = pl12.Eyes_Pupil_Position_Vert
            row("Eyes_Pupil_Position_Horizontal") = pl12.Eyes_Pupil_Position_Hori
            row("Eyes_Color1") = pl12.EyesColor1
            row("Eyes_Color2") = pl12.EyesColor2
            row("Ear_Shape") = pl12.Ear_Shape_Offset
            row("Ears_Size_Lenght") = pl12.Ears_Size_Lenght
            row("Ears_Size_Width") = pl12.Ears_Size_Width
            row("Nose_Depth_Size1") = pl12.Nose_Depth_Size1
            row("Nose_Depth_Size2") = pl12.Nose_Depth_Size2
            row("Nasal_Bridge_Width_Lenght") = pl12.Nasal_Bridge_Width_Lenght
            row("Nasal_Bridge_Width_Width") = pl12.Nasal_Bridge_Width_Width
            row("Nasal_Bridge") = pl12.Nasal_Bridge
            row("Nose_Angle") = pl12.Nose_Angle
            row("Nostril_Shape_Angle") = pl12.Nostril_Shape_Angle
            row("Nostril_Shape_Thickness") = pl12.Nostril_Shape_Thickness
            row("Nostril_Size") = pl12.Nostril_Size
            row("Mouth_Type") = pl12.Mouth_Type
            row("Mouth_Width") = pl12.Mouth_Width
            row("Mouth_Position") = pl12.Mouth_Position
            row("Mouth_Depth_Lip_Protusion") = pl12.Mouth_Depth_Lip_Protusion
            row("Mouth_Depth") = pl12.Mouth_Depth
            row("Mouth_Upper_Lip_Thickness") = pl12.Mouth_Upper_Lip_Thickness
            row("Mouth_Upper_Lip_Shape") = pl12.Mouth_Upper_Lip_Shape
            row("Mouth_Lower_Lip_Thickness") = pl12.Mouth_Lower_Lip_Thickness
            row("Mouth_Lower_Lip_Shape") = pl12.Mouth_Lower_Lip_Shape
            row("Mouth_Shape") = pl12.Mouth_Shape
            row("Jaw_Lenght") = pl12.Jaw_Lenght
            row("Jaw_Width") = pl12.Jaw_Width
            row("Jaw_Depth") = pl12.Jaw_Depth
            row("Jaw_Neck_Line") = pl12.Jaw_Neck_Line
            row("Beard_Type") = pl12.Beard_Type
            row("Beard_Darkness") = pl12.Beard_Darkness
            row("Beard_Color1_R") = pl12.Beard_Color1_R
            row("Beard_Color2_G") = pl12.Beard_Color2_G
            row("Beard_Color3_B") = pl12.Beard_Color3_B

            row("Taille") = pl12.Height
            row("Poids") = pl12.Weight
            row("NeckLength") = pl12.Neck_Lenght
            row("NeckWidth") = pl12.Neck_Size
            row("ShoulderHeight") = pl12.Shoulder_Height
            row("ShoulderWidth") = pl12.Shoulder_Width
            row("Chest") = pl12.Chest_Measurement
            row("Waist") = pl12.Waist_Size
            row("Arm") = pl12.Arm_Size
            row("LegCirc") = pl12.Thigh_Size
            row("Calf") = pl12.Calf_Size
            row("LegLength") = pl12.Leg_Lenght
            row("HeadLength") = pl12.Head_Lenght
            row("HeadWidth") = pl12.Head_Width
            row("HeadDepth") = pl12.Head_Depth

            row("Boots") = pl12.Boot

            row("Gloves") = pl12.Gloves


            row("FBR") = pl12.FriendshipBraceletRight
            row("CFBR") = pl12.FriendshipBraceletRightColour
            row("FBL") = pl12.FriendshipBraceletLeft
            row("CFBL") = pl12.FriendshipBraceletLeftColour
            row("WBR") = pl12.WristbandRight
            row("CWBR") = pl12.WristbandRightColour
            row("WBL") = pl12.WristbandLeft
            row("CWBL") = pl12.WristbandLeftColour
            row("UnderShort") = pl12.Undershorts
            row("ColorUnderShort") = pl12.UndershortsColour
            row("Tape") = pl12.Tape
            row("UniformSocks") = pl12.UniformSocks
            row("UniformSleeves") = pl12.UniformSleeves
            row("Untucked") = pl12.Untucked_shirt
            row("Tight_kit") = pl12.Tight_Kit
            row("Inners") = pl12.Inners

            row("MouvDribble") = pl12.DribblingStyle
            row("CoupFranc") = pl12.FreeKickStyle
            row("TirauBut") = pl12.PenaltyKickStyle
            row("Degagement") = pl12.DropKickStyle
            row("Danseapresbut1") = pl12.GoalCelebration1
            row("Danseapresbut2") = pl12.GoalCelebration2

            ' -1 marks "no team of this kind" and " " marks "no number". Only players found in
            ' some roster get these overwritten, so a player in no roster keeps all four -1
            ' values.
            row("SelNat") = -1
            row("Team") = -1
            row("Other") = -1
            row("Classic") = -1

            row("NumeroClub") = " "
            row("NumeroSelNat") = " "
            row("NumeroClassic") = " "
            row("Numero_Other") = " "
            ' Kitserver columns start empty for every player. Nothing in this module fills them.
            row("FaceKitserver") = ""
            row("HairKitserver") = ""
            row("BootKitserver") = ""
            'Fin kitserver

            Main_Form.Table_Players_2012.Rows.Add(row)

        Next

    End Sub

    Public Sub Lire_Rosters_Numbers_OF2_2012()

        ' Only the rosters table is cleared here. Team rows get ID_Rosters reset to 0 by
        ' Lire_Teamname_OF2_2012, and this method sets it only for teams it finds.
        Main_Form.Table_Rosters_2012.Clear()

        ReDim Rosters_Numbers_Data_OF2_2012(NB_Max_Teams_OF_2012 * Data_Rosters_Numbers_Lenght_2012 - 1)

        Buffer.BlockCopy(src_OF2012, Offset_OF_Rosters_Numbers_2012, Rosters_Numbers_Data_OF2_2012, 0, NB_Max_Teams_OF_2012 * Data_Rosters_Numbers_Lenght_2012)

        For rn = 0 To NB_Max_Teams_OF_2012 - 1

            ReDim rosters_numbers_OF2_2012(rn)(Data_Rosters_Numbers_Lenght_2012 - 1)
            Buffer.BlockCopy(Rosters_Numbers_Data_OF2_2012, Data_Rosters_Numbers_Lenght_2012 * rn, rosters_numbers_OF2_2012(rn), 0, Data_Rosters_Numbers_Lenght_2012)

            ' The shared parser reads the team ID from this record's leading field. That ID is the
            ' only link between a roster record and a team row.
            rost_numb12.Rosters_NumbersData = rosters_numbers_OF2_2012(rn)

            row = Main_Form.Table_Rosters_2012.NewRow()
            ' Index is the record number rn. Find_Index_Rosters_OF2_2012 returns it so callers can
            ' index rosters_OF2_2012 and numbers_OF2_2012 directly.
            row("Index") = rn
            row("ID") = rost_numb12.IDTeam
            Main_Form.Table_Rosters_2012.Rows.Add(row)

            ' "" means no team row has this ID, and the team table is then left alone. The second
            ' call at the next line repeats the lookup, and its text result is converted to
            ' Integer by implicit conversion.
            If Find_Index_Team_OF2_2012(rost_numb12.IDTeam) <> "" Then
                Dim index As Integer = Find_Index_Team_OF2_2012(rost_numb12.IDTeam)
                ' The team's Index is used as a row position. That holds because
                ' Lire_Teamname_OF2_2012 adds team rows in Index order on a cleared table.
                Main_Form.Table_Teams_2012.Rows(index)("ID_Rosters") = rost_numb12.IDTeam
            End If


            ReDim rosters_OF2_2012(rn)(Data_Rosters_Lenght_2012 - 1)
            ' The roster slice skips the team-ID field. FindPlayerInTeamAndClub_OF2_2012 reads 32
            ' four-byte player IDs from it, so Data_Rosters_Lenght_2012 must be at least 128.
            Buffer.BlockCopy(Rosters_Numbers_Data_OF2_2012, Data_IDTeam_Rosters_Numbers_Lenght_2012 + Data_Rosters_Numbers_Lenght_2012 * rn, rosters_OF2_2012(rn), 0, Data_Rosters_Lenght_2012)


            ReDim numbers_OF2_2012(rn)(Data_Numbers_Lenght_2012 - 1)
            ' The numbers slice follows the roster slice in the same record.
            ' FindPlayerInTeamAndClub_OF2_2012 reads byte r as the shirt number of roster slot r,
            ' for r from 0 to 31.
            Buffer.BlockCopy(Rosters_Numbers_Data_OF2_2012, Data_IDTeam_Rosters_Numbers_Lenght_2012 + Data_Rosters_Lenght_2012 + Data_Rosters_Numbers_Lenght_2012 * rn, numbers_OF2_2012(rn), 0, Data_Numbers_Lenght_2012)

        Next
    End Sub

    ''' <summary>
    ''' Rebuilds the team table, one row per team record. It combines the team-name record, a 4-byte
    ''' chant slice and a stadium-name slice read from three separate file areas, all indexed by the
    ''' same team position o. Kit, roster and formation columns are given defaults here and
    ''' overwritten later by the other readers for teams they can match.
    ''' </summary>
    Public Sub Lire_Teamname_OF2_2012()

        ' Clear table teams
        Main_Form.Table_Teams_2012.Clear()

        ReDim Teams_Data_OF2_2012(NB_Max_Teams_OF_2012 * Data_TeamNames_Lenght_2012 - 1)
        ' The copy length is taken from the buffer just sized, so both always agree.
        Buffer.BlockCopy(src_OF2012, Offset_OF_TeamsNames_2012, Teams_Data_OF2_2012, 0, Teams_Data_OF2_2012.Length)

        ReDim Chants_Data_OF2_2012(NB_Max_Teams_OF_2012 * Data_Chants_Lenght_2012 - 152 - 1)
        ' The chant buffer, and so the copy, stops 152 bytes short of NB_Max_Teams_OF_2012 full
        ' chant records. Each team reads only the first 4 bytes of its own record from it.
        Buffer.BlockCopy(src_OF2012, Offset_OF_Chants_2012, Chants_Data_OF2_2012, 0, Chants_Data_OF2_2012.Length)

        ' Numbering for teams missing from the ID-team list starts after the list's last row. For
        ' example, with 300 listed teams the first unlisted team gets Order_Base 300 and the next
        ' gets 301, in record order.
        Dim alphateam_OF2012 As Integer = Main_Form.Table_ID_Teams_2012_OF2.Rows.Count

        For o = 0 To NB_Max_Teams_OF_2012 - 1
            ReDim nations_OF2_2012(o)(Data_TeamNames_Lenght_2012 - 1)
            Buffer.BlockCopy(Teams_Data_OF2_2012, Data_TeamNames_Lenght_2012 * o, nations_OF2_2012(o), 0, Data_TeamNames_Lenght_2012)
            team12.teamData = nations_OF2_2012(o)

            ' A 4-element array, since VB bounds are inclusive. It holds the 4-byte slice at the
            ' start of team o's chant record.
            ReDim other_OF2_2012(o)(3)
            Buffer.BlockCopy(Chants_Data_OF2_2012, Data_Chants_Lenght_2012 * o, other_OF2_2012(o), 0, 4)
            other12.OtherData = other_OF2_2012(o)


            ReDim Team_Stadium_Name_OF2_2012(o)(Data_Stadiums_Lenght_2012 - 1)
            ' The team stride and the copy count are both Data_Team_Stadium_Name_Lenght_2012. The
            ' array is sized from Data_Stadiums_Lenght_2012, so that value must be at least as
            ' large or BlockCopy throws.
            Buffer.BlockCopy(src_OF2012, Offset_OF_HomeGrounds_Names_2012 + Data_Team_Stadium_Name_Lenght_2012 * o, Team_Stadium_Name_OF2_2012(o), 0, Data_Team_Stadium_Name_Lenght_2012)

            team_stadium_name12.team_Stadium_Name_Data = Team_Stadium_Name_OF2_2012(o)

            row = Main_Form.Table_Teams_2012.NewRow()
            row("Index") = o
            row("IDTeam") = team12.IDTeam
            ' A listed team takes its position in the ID-team file as Order_Base. The function
            ' returns text, so "" is tested first and the number is converted when stored.
            If Find_Index_IDTeam2_OF2_2012(team12.IDTeam) = "" Then
                row("Order_Base") = alphateam_OF2012
                alphateam_OF2012 += 1
            Else
                row("Order_Base") = Find_Index_IDTeam2_OF2_2012(team12.IDTeam)
            End If

            row("TeamName1") = team12.TeamName
            row("TeamName_French") = team12.TeamName_French
            row("TeamName_German") = team12.TeamName_German
            row("TeamName_Italian") = team12.TeamName_Italian
            row("TeamName_Spanish") = team12.TeamName_Spanish
            row("TeamName_Japanese") = team12.TeamName_Japanese
            row("TeamName_Korean") = team12.TeamName_Korean
            row("TeamName_Chinese") = team12.TeamName_Chinese
            row("TeamName_USA") = team12.TeamName_USA
            row("TeamName_Polish") = team12.TeamName_Polish
            row("TeamName_Portugues") = team12.TeamName_Portugues
            row("TeamName_Mexican") = team12.TeamName_Mexican
            row("TeamName_Russian") = team12.TeamName_Russian
            row("TeamName_Greek") = team12.TeamName_Greek
            row("TeamName_Swedish") = team12.TeamName_Swedish
            row("TeamName_Dutch") = team12.TeamName_Dutch
            row("TeamName_Brasilian") = team12.TeamName_Brasilian
            row("TeamName_Turkish") = team12.TeamName_Turkish
            row("TeamName_Unk") = team12.TeamName_Unk
            row("TeamName_Arabic") = team12.TeamName_Arabic
            row("TeamAbrev") = team12.TeamAbrev
            row("Stadium") = team12.Stadium

            row("HomeStadium") = ""
            row("Built") = ""
            row("Capacity") = ""
            row("City") = ""
            row("HomeBall") = ""

            row("GKHomeLoc") = 0
            row("GKAwayLoc") = 0
            row("PlHomeLoc") = 0
            row("PlAwayLoc") = 0

            row("ActivGKHome") = 0
            row("ActivGKAway") = 0
            row("ActivPlHome") = 0
            row("ActivPlAway") = 0


            ' The color is kept as text and also split by LireColor into three integers, read
            ' below as red, green and blue at indexes 0, 1 and 2.
            row("Color1") = team12.Color1.ToString

            Dim ColorRGB() As Integer = LireColor(team12.Color1.ToString)


            row("Red_1") = ColorRGB(0)
            row("Green_1") = ColorRGB(1)
            row("Blue_1") = ColorRGB(2)

            ' Offset_Banner is 4 when at least two of the three channels are 255, and 18
            ' otherwise. For example, (255, 255, 0) fails the first two tests, matches the third
            ' and gives 4, while (255, 0, 0) matches none and gives 18.
            If ColorRGB(1) = 255 And ColorRGB(2) = 255 Then
                row("Offset_Banner") = 4
            ElseIf ColorRGB(0) = 255 And ColorRGB(2) = 255 Then
                row("Offset_Banner") = 4
            ElseIf ColorRGB(0) = 255 And ColorRGB(1) = 255 Then
                row("Offset_Banner") = 4
            ElseIf ColorRGB(0) = 255 And ColorRGB(1) = 255 And ColorRGB(2) = 255 Then
                row("Offset_Banner") = 4
            Else
                row("Offset_Banner") = 18
            End If

            row("Color2") = team12.Color2.ToString
            row("Color3") = team12.Color3.ToString

            row("ActivChant") = team12.ActivChant
            row("Chants") = other12.Chant


            row("Flags") = 0
            row("SlotFlag") = 0

            ' ID_Kits, ID_Rosters and ID_Formation stay 0 here. The kit, roster and formation
            ' readers replace them with the team ID when they find a record for this team.
            row("ID_Kits") = 0
            row("ID_Rosters") = 0


            row("ActivID1") = 0
            row("ActivID22") = 0


            row("IDLogo") = team12.IDLogo
            row("ID3") = team12.ID3
            row("ID_Formation") = 0

            ' Kit columns default to 0 or False. Lire_Kits_OF2_2012 overwrites the GKHome, PlHome
            ' and PlAway groups for teams with a kit record, while the GKAway group keeps these
            ' defaults in this module.
            row("GKHome3DModel") = 0
            row("GKHomeCollar") = 0
            row("GKHomeFlag") = False
            row("GKHomeBackNameLoc") = 0
            row("GKHomeNameShape") = 0
            row("GKHomeShortNumPos") = 0
            row("GKHomeFrontNumPos") = 0
            row("GKHomeShirtColor") = 0
            row("GKHomeShortColor") = 0
            row("GKHomeSocksColor") = 0
            row("GKHomeSecondShirtColor") = 0
            row("GKHomeSleeve") = 0
            row("GKHomeBack_Num_Pos_LR") = 0
            row("GKHomeBack_Num_Size") = 0
            row("GKHomeFront_Num_Size") = 0
            row("GKHomeFront_Num_Pos_UD") = 0
            row("GKHomeFront_Num_Pos_LR") = 0
            row("GKHomeShort_Num_Size") = 0
            row("GKHomeShort_Num_Pos_LR") = 0
            row("GKHomeShort_Num_Pos_UD") = 0
            row("GKHome_Font_Pos") = 0
            row("GKHome_Font_Size") = 0
            row("GKHome_Tecfit") = False
            row("GKHome_Icon_Form") = 0
            row("GKHome_Long_Sleeve_Badge_Left_Pos") = 0
            row("GKHome_Short_Sleeve_Badge_Left_Pos") = 0
            row("GKHome_Long_Sleeve_Badge_Right_Pos") = 0
            row("GKHome_Short_Sleeve_Badge_Right_Pos") = 0

            row("PlHome3DModel") = 0
            row("PlHomeCollar") = 0
            row("PlHomeFlag") = False
            row("PlHomeBackNameLoc") = 0
            row("PlHomeNameShape") = 0
            row("PlHomeShortNumPos") = 0
            row("PlHomeFrontNumPos") = 0
            row("PlHomeShirtColor") = 0
            row("PlHomeShortColor") = 0
            row("PlHomeSocksColor") = 0
            row("PlHomeSecondShirtColor") = 0
            row("PlHomeSleeve") = 0
            row("PlHomeBack_Num_Pos_LR") = 0
            row("PlHomeBack_Num_Size") = 0
            row("PlHomeFront_Num_Size") = 0
            row("PlHomeFront_Num_Pos_UD") = 0
            row("PlHomeFront_Num_Pos_LR") = 0
            row("PlHomeShort_Num_Size") = 0
            row("PlHomeShort_Num_Pos_LR") = 0
            row("PlHomeShort_Num_Pos_UD") = 0
            row("PlHome_Font_Pos") = 0
            row("PlHome_Font_Size") = 0
            row("PlHome_Tecfit") = False
            row("PlHome_Icon_Form") = 0
            row("PlHome_Long_Sleeve_Badge_Left_Pos") = 0
            row("PlHome_Short_Sleeve_Badge_Left_Pos") = 0
            row("PlHome_Long_Sleeve_Badge_Right_Pos") = 0
            row("PlHome_Short_Sleeve_Badge_Right_Pos") = 0

            row("GKAway3DModel") = 0
            row("GKAwayCollar") = 0
            row("GKAwayFlag") = False
            row("GKAwayBackNameLoc") = 0
            row("GKAwayNameShape") = 0
            row("GKAwayShortNumPos") = 0
            row("GKAwayFrontNumPos") = 0
            row("GKAwayShirtColor") = 0
            row("GKAwayShortColor") = 0
            row("GKAwaySocksColor") = 0
            row("GKAwaySecondShirtColor") = 0
            row("GKAwaySleeve") = 0
            row("GKAwayBack_Num_Pos_LR") = 0
            row("GKAwayBack_Num_Size") = 0
            row("GKAwayFront_Num_Size") = 0
            row("GKAwayFront_Num_Pos_UD") = 0
            row("GKAwayFront_Num_Pos_LR") = 0
            row("GKAwayShort_Num_Size") = 0
            row("GKAwayShort_Num_Pos_LR") = 0
            row("GKAwayShort_Num_Pos_UD") = 0
            row("GKAway_Font_Pos") = 0
            row("GKAway_Font_Size") = 0
            row("GKAway_Tecfit") = False
            row("GKAway_Icon_Form") = 0
            row("GKAway_Long_Sleeve_Badge_Left_Pos") = 0
            row("GKAway_Short_Sleeve_Badge_Left_Pos") = 0
            row("GKAway_Long_Sleeve_Badge_Right_Pos") = 0
            row("GKAway_Short_Sleeve_Badge_Right_Pos") = 0

            row("PlAway3DModel") = 0
            row("PlAwayCollar") = 0
            row("PlAwayFlag") = False
            row("PlAwayBackNameLoc") = 0
            row("PlAwayNameShape") = 0
            row("PlAwayShortNumPos") = 0
            row("PlAwayFrontNumPos") = 0
            row("PlAwayShirtColor") = 0
            row("PlAwayShortColor") = 0
            row("PlAwaySocksColor") = 0
            row("PlAwaySecondShirtColor") = 0
            row("PlAwaySleeve") = 0
            row("PlAwayBack_Num_Pos_LR") = 0
            row("PlAwayBack_Num_Size") = 0
            row("PlAwayFront_Num_Size") = 0
            row("PlAwayFront_Num_Pos_UD") = 0
            row("PlAwayFront_Num_Pos_LR") = 0
            row("PlAwayShort_Num_Size") = 0
            row("PlAwayShort_Num_Pos_LR") = 0
            row("PlAwayShort_Num_Pos_UD") = 0
            row("PlAway_Font_Pos") = 0
            row("PlAway_Font_Size") = 0
            row("PlAway_Tecfit") = False
            row("PlAway_Icon_Form") = 0
            row("PlAway_Long_Sleeve_Badge_Left_Pos") = 0
            row("PlAway_Short_Sleeve_Badge_Left_Pos") = 0
            row("PlAway_Long_Sleeve_Badge_Right_Pos") = 0
            row("PlAway_Short_Sleeve_Badge_Right_Pos") = 0

            ' The stadium name comes from this team's slice of the home-ground area, while the
            ' activation flag comes from the team-name record.
            row("Team_Stadium_Name") = team_stadium_name12.Stadium_Name
            row("Activ_Stadium_Name") = team12.Activ_Stadium_Name

            Main_Form.Table_Teams_2012.Rows.Add(row)

        Next
    End Sub

    ''' <summary>
    ''' Rebuilds the kits table with one row per kit record (Index k and team ID). For each record
    ''' whose ID matches a team row, it copies the kit fields onto that team row.
    ''' </summary>
    Public Sub Lire_Kits_OF2_2012()

        Main_Form.Table_Kits_2012.Clear()

        ' Same "- 1" sizing as the other blocks: exactly NB_Max_Teams_OF_2012 *
        ' Data_Kits_Lenght_2012 bytes.
        ReDim Kits_Data_OF2_2012(NB_Max_Teams_OF_2012 * Data_Kits_Lenght_2012 - 1)
        Buffer.BlockCopy(src_OF2012, Offset_OF_Kits_2012, Kits_Data_OF2_2012, 0, NB_Max_Teams_OF_2012 * Data_Kits_Lenght_2012)

        For k = 0 To NB_Max_Teams_OF_2012 - 1
            ReDim kits_OF2_2012(k)(Data_Kits_Lenght_2012 - 1)
            Buffer.BlockCopy(Kits_Data_OF2_2012, Data_Kits_Lenght_2012 * k, kits_OF2_2012(k), 0, Data_Kits_Lenght_2012)
            kits12.KitsData = kits_OF2_2012(k)

            row = Main_Form.Table_Kits_2012.NewRow()
            row("Index") = k
            row("ID") = kits12.IDTeam
            ' The kit row is added before the team lookup, so Table_Kits_2012 keeps a row even for
            ' IDs that match no team. Find_Index_Kits_OF2 can therefore still find them.
            Main_Form.Table_Kits_2012.Rows.Add(row)


            ' A kit record with no matching team is skipped, so no team row is touched.
            If Find_Index_Team_OF2_2012(kits12.IDTeam) = "" Then
                Continue For
            End If
            ' A second lookup for the same ID. Each call builds and disposes its own view.
            Dim index As Integer = Find_Index_Team_OF2_2012(kits12.IDTeam)
            ' ID_Kits holds the team ID, not the record number k. Find_Index_Kits_OF2 maps that ID
            ' back to k.
            Main_Form.Table_Teams_2012.Rows(index)("ID_Kits") = kits12.IDTeam
            ' Of the location and activation columns set to 0 by the team reader, only PlHomeLoc
            ' and ActivPlHome are taken from the kit record here.
            Main_Form.Table_Teams_2012.Rows(index)("PlHomeLoc") = kits12.PlHomeLocation
            Main_Form.Table_Teams_2012.Rows(index)("ActivPlHome") = kits12.ActivPlHome
            Main_Form.Table_Teams_2012.Rows(index)("GKHome3DModel") = kits12.GKHome3DModel
            Main_Form.Table_Teams_2012.Rows(index)("GKHomeCollar") = kits12.GKHomeCollar
            Main_Form.Table_Teams_2012.Rows(index)("GKHomeFlag") = kits12.GKHomeFlag
            Main_Form.Table_Teams_2012.Rows(index)("GKHomeBackNameLoc") = kits12.GKHomeBackNameLoc
            Main_Form.Table_Teams_2012.Rows(index)("GKHomeNameShape") = kits12.GKHomeNameShape
            Main_Form.Table_Teams_2012.Rows(index)("GKHomeShortNumPos") = kits12.GKHomeShortNumLoc
            Main_Form.Table_Teams_2012.Rows(index)("GKHomeFrontNumPos") = kits12.GKHomeFrontNumLoc
            Main_Form.Table_Teams_2012.Rows(index)("GKHomeShirtColor") = kits12.GKHome_Shirt_Color
            Main_Form.Table_Teams_2012.Rows(index)("GKHomeShortColor") = kits12.GKHome_Short_Color
            Main_Form.Table_Teams_2012.Rows(index)("GKHomeSocksColor") = kits12.GKHome_Socks_Color
            Main_Form.Table_Teams_2012.Rows(index)("GKHomeSecondShirtColor") = kits12.GKHome_Shirt_Second_Color
            Main_Form.Table_Teams_2012.Rows(index)("GKHomeSleeve") = kits12.GKHomeSleeve
            Main_Form.Table_Teams_2012.Rows(index)("GKHomeBack_Num_Pos_LR") = kits12.GKHomeBack_Num_Pos_LR
            Main_Form.Table_Teams_2012.Rows(index)("GKHomeBack_Num_Size") = kits12.GKHomeBack_Num_Size
            Main_Form.Table_Teams_2012.Rows(index)("GKHomeFront_Num_Size") = kits12.GKHomeFront_Num_Size
            Main_Form.Table_Teams_2012.Rows(index)("GKHomeFront_Num_Pos_UD") = kits12.GKHomeFront_Num_Pos_UD
            Main_Form.Table_Teams_2012.Rows(index)("GKHomeFront_Num_Pos_LR") = kits12.GKHomeFront_Num_Pos_LR
            Main_Form.Table_Teams_2012.Rows(index)("GKHomeShort_Num_Size") = kits12.GKHomeShort_Num_Size
            Main_Form.Table_Teams_2012.Rows(index)("GKHomeShort_Num_Pos_LR") = kits12.GKHomeShort_Num_Pos_LR
            Main_Form.Table_Teams_2012.Rows(index)("GKHomeShort_Num_Pos_UD") = kits12.GKHomeShort_Num_Pos_UD
            Main_Form.Table_Teams_2012.Rows(index)("GKHome_Font_Pos") = kits12.GKHome_Font_Pos
            Main_Form.Table_Teams_2012.Rows(index)("GKHome_Font_Size") = kits12.GKHome_Font_Size
            Main_Form.Table_Teams_2012.Rows(index)("GKHome_Tecfit") = kits12.GKHome_Tecfit
            Main_Form.Table_Teams_2012.Rows(index)("GKHome_Icon_Form") = kits12.GKHome_Icon_Formation
            Main_Form.Table_Teams_2012.Rows(index)("GKHome_Long_Sleeve_Badge_Left_Pos") = kits12.GKHome_Long_Sleeve_Badge_Left_Pos
            Main_Form.Table_Teams_2012.Rows(index)("GKHome_Short_Sleeve_Badge_Left_Pos") = kits12.GKHome_Short_Sleeve_Badge_Left_Pos
            Main_Form.Table_Teams_2012.Rows(index)("GKHome_Long_Sleeve_Badge_Right_Pos") = kits12.GKHome_Long_Sleeve_Badge_Right_Pos
            Main_Form.Table_Teams_2012.Rows(index)("GKHome_Short_Sleeve_Badge_Right_Pos") = kits12.GKHome_Short_Sleeve_Badge_Right_Pos

            Main_Form.Table_Teams_2012.Rows(index)("PlHome3DModel") = kits12.PlHome3DModel
            Main_Form.Table_Teams_2012.Rows(index)("PlHomeCollar") = kits12.PlHomeCollar
            Main_Form.Table_Teams_2012.Rows(index)("PlHomeFlag") = kits12.PlHomeFlag
            Main_Form.Table_Teams_2012.Rows(index)("PlHomeBackNameLoc") = kits12.PlHomeBackNameLoc
            Main_Form.Table_Teams_2012.Rows(index)("PlHomeNameShape") = kits12.PlHomeNameShape
            Main_Form.Table_Teams_2012.Rows(index)("PlHomeShortNumPos") = kits12.PlHomeShortNumLoc
            Main_Form.Table_Teams_2012.Rows(index)("PlHomeFrontNumPos") = kits12.PlHomeFrontNumLoc
            Main_Form.Table_Teams_2012.Rows(index)("PlHomeShirtColor") = kits12.PlHome_Shirt_Color
            Main_Form.Table_Teams_2012.Rows(index)("PlHomeShortColor") = kits12.PlHome_Short_Color
            Main_Form.Table_Teams_2012.Rows(index)("PlHomeSocksColor") = kits12.PlHome_Socks_Color
            Main_Form.Table_Teams_2012.Rows(index)("PlHomeSecondShirtColor") = kits12.PlHome_Shirt_Second_Color
            Main_Form.Table_Teams_2012.Rows(index)("PlHomeSleeve") = kits12.PlHomeSleeve
            Main_Form.Table_Teams_2012.Rows(index)("PlHomeBack_Num_Pos_LR") = kits12.PlHomeBack_Num_Pos_LR
            Main_Form.Table_Teams_2012.Rows(index)("PlHomeBack_Num_Size") = kits12.PlHomeBack_Num_Size
            Main_Form.Table_Teams_2012.Rows(index)("PlHomeFront_Num_Size") = kits12.PlHomeFront_Num_Size
            Main_Form.Table_Teams_2012.Rows(index)("PlHomeFront_Num_Pos_UD") = kits12.PlHomeFront_Num_Pos_UD
            Main_Form.Table_Teams_2012.Rows(index)("PlHomeFront_Num_Pos_LR") = kits12.PlHomeFront_Num_Pos_LR
            Main_Form.Table_Teams_2012.Rows(index)("PlHomeShort_Num_Size") = kits12.PlHomeShort_Num_Size
            Main_Form.Table_Teams_2012.Rows(index)("PlHomeShort_Num_Pos_LR") = kits12.PlHomeShort_Num_Pos_LR
            Main_Form.Table_Teams_2012.Rows(index)("PlHomeShort_Num_Pos_UD") = kits12.PlHomeShort_Num_Pos_UD
            Main_Form.Table_Teams_2012.Rows(index)("PlHome_Font_Pos") = kits12.PlHome_Font_Pos
            Main_Form.Table_Teams_2012.Rows(index)("PlHome_Font_Size") = kits12.PlHome_Font_Size
            Main_Form.Table_Teams_2012.Rows(index)("PlHome_Tecfit") = kits12.PlHome_Tecfit
            Main_Form.Table_Teams_2012.Rows(index)("PlHome_Icon_Form") = kits12.PlHome_Icon_Formation
            Main_Form.Table_Teams_2012.Rows(index)("PlHome_Long_Sleeve_Badge_Left_Pos") = kits12.PlHome_Long_Sleeve_Badge_Left_Pos
            Main_Form.Table_Teams_2012.Rows(index)("PlHome_Short_Sleeve_Badge_Left_Pos") = kits12.PlHome_Short_Sleeve_Badge_Left_Pos
            Main_Form.Table_Teams_2012.Rows(index)("PlHome_Long_Sleeve_Badge_Right_Pos") = kits12.PlHome_Long_Sleeve_Badge_Right_Pos
            Main_Form.Table_Teams_2012.Rows(index)("PlHome_Short_Sleeve_Badge_Right_Pos") = kits12.PlHome_Short_Sleeve_Badge_Right_Pos


            Main_Form.Table_Teams_2012.Rows(index)("PlAway3DModel") = kits12.PlAway3DModel
            Main_Form.Table_Teams_2012.Rows(index)("PlAwayCollar") = kits12.PlAwayCollar
            Main_Form.Table_Teams_2012.Rows(index)("PlAwayFlag") = kits12.PlAwayFlag
            Main_Form.Table_Teams_2012.Rows(index)("PlAwayBackNameLoc") = kits12.PlAwayBackNameLoc
            Main_Form.Table_Teams_2012.Rows(index)("PlAwayNameShape") = kits12.PlAwayNameShape
            Main_Form.Table_Teams_2012.Rows(index)("PlAwayShortNumPos") = kits12.PlAwayShortNumLoc
            Main_Form.Table_Teams_2012.Rows(index)("PlAwayFrontNumPos") = kits12.PlAwayFrontNumLoc
            Main_Form.Table_Teams_2012.Rows(index)("PlAwayShirtColor") = kits12.PlAway_Shirt_Color
            Main_Form.Table_Teams_2012.Rows(index)("PlAwayShortColor") = kits12.PlAway_Short_Color
            Main_Form.Table_Teams_2012.Rows(index)("PlAwaySocksColor") = kits12.PlAway_Socks_Color
            Main_Form.Table_Teams_2012.Rows(index)("PlAwaySecondShirtColor") = kits12.PlAway_Shirt_Second_Color
            Main_Form.Table_Teams_2012.Rows(index)("PlAwaySleeve") = kits12.PlAwaySleeve
            Main_Form.Table_Teams_2012.Rows(index)("PlAwayBack_Num_Pos_LR") = kits12.PlAwayBack_Num_Pos_LR
            Main_Form.Table_Teams_2012.Rows(index)("PlAwayBack_Num_Size") = kits12.PlAwayBack_Num_Size
            Main_Form.Table_Teams_2012.Rows(index)("PlAwayFront_Num_Size") = kits12.PlAwayFront_Num_Size
            Main_Form.Table_Teams_2012.Rows(index)("PlAwayFront_Num_Pos_UD") = kits12.PlAwayFront_Num_Pos_UD
            Main_Form.Table_Teams_2012.Rows(index)("PlAwayFront_Num_Pos_LR") = kits12.PlAwayFront_Num_Pos_LR
            Main_Form.Table_Teams_2012.Rows(index)("PlAwayShort_Num_Size") = kits12.PlAwayShort_Num_Size
            Main_Form.Table_Teams_2012.Rows(index)("PlAwayShort_Num_Pos_LR") = kits12.PlAwayShort_Num_Pos_LR
            Main_Form.Table_Teams_2012.Rows(index)("PlAwayShort_Num_Pos_UD") = kits12.PlAwayShort_Num_Pos_UD
            Main_Form.Table_Teams_2012.Rows(index)("PlAway_Font_Pos") = kits12.PlAway_Font_Pos
            Main_Form.Table_Teams_2012.Rows(index)("PlAway_Font_Size") = kits12.PlAway_Font_Size
            Main_Form.Table_Teams_2012.Rows(index)("PlAway_Tecfit") = kits12.PlAway_Tecfit
            Main_Form.Table_Teams_2012.Rows(index)("PlAway_Icon_Form") = kits12.PlAway_Icon_Formation
            Main_Form.Table_Teams_2012.Rows(index)("PlAway_Long_Sleeve_Badge_Left_Pos") = kits12.PlAway_Long_Sleeve_Badge_Left_Pos
            Main_Form.Table_Teams_2012.Rows(index)("PlAway_Short_Sleeve_Badge_Left_Pos") = kits12.PlAway_Short_Sleeve_Badge_Left_Pos
            Main_Form.Table_Teams_2012.Rows(index)("PlAway_Long_Sleeve_Badge_Right_Pos") = kits12.PlAway_Long_Sleeve_Badge_Right_Pos
            Main_Form.Table_Teams_2012.Rows(index)("PlAway_Short_Sleeve_Badge_Right_Pos") = kits12.PlAway_Short_Sleeve_Badge_Right_Pos
        Next
    End Sub


    ''' <summary>
    ''' Reads one formation record per team. Each record carries its own team ID and a full set of
    ''' team names, and becomes a row of Table_Formations_2012_OF2 with Index f.
    ''' </summary>
    Public Sub Lire_Formations_OF2_2012()

        ReDim Formations_Data_OF2_2012(NB_Max_Teams_OF_2012 * Data_Formations_Lenght_2012 - 1)
        Buffer.BlockCopy(src_OF2012, Offset_OF_Formations_2012, Formations_Data_OF2_2012, 0, NB_Max_Teams_OF_2012 * Data_Formations_Lenght_2012)

        For f = 0 To NB_Max_Teams_OF_2012 - 1

            ReDim formation_OF2_2012(f)(Data_Formations_Lenght_2012 - 1)
            Buffer.BlockCopy(Formations_Data_OF2_2012, Data_Formations_Lenght_2012 * f, formation_OF2_2012(f), 0, Data_Formations_Lenght_2012)

            ' The shared formation parser reads the ID and names from record f. The names come
            ' from this record, not from the team-name area used for the team table.
            form12_OF.formationData = formation_OF2_2012(f)

            row = Main_Form.Table_Formations_2012_OF2.NewRow()

            row("Index") = f
            row("ID") = form12_OF.IDTeam
            row("TeamName1") = form12_OF.TeamName
            row("TeamName_French") = form12_OF.TeamName_French
            row("TeamName_German") = form12_OF.TeamName_German
            row("TeamName_Italian") = form12_OF.TeamName_Italian
            row("TeamName_Spanish") = form12_OF.TeamName_Spanish
            row("TeamName_Japanese") = form12_OF.TeamName_Japanese
            row("TeamName_Korean") = form12_OF.TeamName_Korean
            row("TeamName_Chinese") = form12_OF.TeamName_Chinese
            row("TeamName_USA") = form12_OF.TeamName_USA
            row("TeamName_Polish") = form12_OF.TeamName_Polish
            row("TeamName_Portugues") = form12_OF.TeamName_Portugues
            row("TeamName_Mexican") = form12_OF.TeamName_Mexican
            row("TeamName_Russian") = form12_OF.TeamName_Russian
            row("TeamName_Greek") = form12_OF.TeamName_Greek
            row("TeamName_Swedish") = form12_OF.TeamName_Swedish
            row("TeamName_Dutch") = form12_OF.TeamName_Dutch
            row("TeamName_Brasilian") = form12_OF.TeamName_Brasilian
            row("TeamName_Turkish") = form12_OF.TeamName_Turkish
            row("TeamName_Unk") = form12_OF.TeamName_Unk
            row("TeamName_Arabic") = form12_OF.TeamName_Arabic
            row("TeamAbrev") = form12_OF.TeamAbrev
            Main_Form.Table_Formations_2012_OF2.Rows.Add(row)


            ' A formation whose ID matches no team still keeps its row in the formations table.
            ' Only the team link is skipped.
            If Find_Index_Team_OF2_2012(form12_OF.IDTeam) = "" Then
                Continue For
            End If
            Dim index As Integer = Find_Index_Team_OF2_2012(form12_OF.IDTeam)
            ' As with kits, the team ID rather than f is stored. Find_Index_Formation_OF2_2012
            ' maps it back to the record number.
            Main_Form.Table_Teams_2012.Rows(index)("ID_Formation") = form12_OF.IDTeam


        Next
    End Sub
#End Region

#Region "Recherche"
    ''' <summary>
    ''' Links players to teams. For each team row e, it finds that team's roster record by ID, reads
    ''' 32 player IDs with their shirt numbers, and finds each player by PlayerID. It then stores e
    ''' and the number in one of four column pairs, chosen by the team's position in the ID-team
    ''' list. The stored value is the team row position e, not the team ID.
    ''' </summary>
    Public Sub FindPlayerInTeamAndClub_OF2_2012()

        ' Display view
        Dim viewPlayers As New DataView()
        ' One view over the player table serves the whole pass, which saves building a view for
        ' each lookup.
        viewPlayers.Table = Main_Form.Table_Players_2012

        For e = 0 To Main_Form.Table_Teams_2012.Rows.Count - 1
            Dim team_Id As Integer
            Dim Find As Integer
            Dim roster_Index As Integer
            ' Stays -1 for a team missing from the ID-team list. -1 falls outside 0 To
            ' Last_National_Team_2012, so unless another range starts below zero, that team's
            ' players go to Case Else and are marked as Other.
            Dim Team_Index As Integer = -1

            team_Id = CType(Main_Form.Table_Teams_2012.Rows(e)("IDTeam"), Integer)

            ' Teams without a roster record are skipped, so their players keep the -1 defaults
            ' unless another team lists them.
            If Find_Index_Rosters_OF2_2012(team_Id) = "" Then
                Continue For
            Else
                ' The rosters table's Index is the record number, so it indexes rosters_OF2_2012
                ' and numbers_OF2_2012 directly.
                roster_Index = CType(Find_Index_Rosters_OF2_2012(team_Id), Integer)

                If Find_Index_IDTeam2_OF2_2012(CType(Main_Form.Table_Teams_2012.Rows(e)("IDTeam"), Integer)) <> "" Then
                    Team_Index = CType(Find_Index_IDTeam2_OF2_2012(CType(Main_Form.Table_Teams_2012.Rows(e)("IDTeam"), Integer)), Integer)
                End If

                Dim player_Index As Integer
                Dim player_Number As Integer

                ' 32 roster slots per team, the same count as the Int32 reads and the number
                ' bytes.
                For r = 0 To 31
                    Dim player_ID As Integer
                    ' Slot r is the four bytes at 4 * r, read in machine byte order (little-endian
                    ' on usual Windows hardware). For example, slot 3 reads bytes 12 to 15 of the
                    ' roster slice.
                    player_ID = BitConverter.ToInt32(rosters_OF2_2012(roster_Index), 4 * r)
                    ' The shirt number is the raw byte stored in slot r of the numbers slice.
                    player_Number = numbers_OF2_2012(roster_Index)(r)

                    ' Zero and negative IDs count as empty slots and are skipped.
                    If player_ID > 0 Then
                        viewPlayers.Sort = "PlayerID"
                        ' DataView.Find needs Sort on the searched column and returns a position
                        ' in the sorted view, or -1 when no row matches. If several players share
                        ' a PlayerID, only one of them is found.
                        Find = viewPlayers.Find(player_ID)

                        If Find >= 0 Then
                            ' The Index text is converted to Integer by implicit conversion and
                            ' used as a row position, which holds because the player table was
                            ' built in Index order.
                            player_Index = viewPlayers.Item(Find)("Index").ToString

                            ' A player listed by several teams in the same category keeps the last
                            ' one, because later team rows overwrite the same pair. Club and
                            ' extra-club ranges write the same columns.
                            Select Case Team_Index
                                Case 0 To Last_National_Team_2012
                                    Main_Form.Table_Players_2012.Rows(player_Index)("SelNat") = e
                                    Main_Form.Table_Players_2012.Rows(player_Index)("NumeroSelNat") = player_Number

                                Case First_Classic_2012 To Last_Classic_2012
                                    Main_Form.Table_Players_2012.Rows(player_Index)("Classic") = e
                                    Main_Form.Table_Players_2012.Rows(player_Index)("NumeroClassic") = player_Number

                                Case First_Club_2012 To Last_Club_2012
                                    Main_Form.Table_Players_2012.Rows(player_Index)("Team") = e
                                    Main_Form.Table_Players_2012.Rows(player_Index)("NumeroClub") = player_Number

                                Case First_Extra_Club_2012 To Last_Extra_Club_2012
                                    Main_Form.Table_Players_2012.Rows(player_Index)("Team") = e
                                    Main_Form.Table_Players_2012.Rows(player_Index)("NumeroClub") = player_Number

                                Case Else

                                    Main_Form.Table_Players_2012.Rows(player_Index)("Other") = e
                                    Main_Form.Table_Players_2012.Rows(player_Index)("Numero_Other") = player_Number
                            End Select
                        End If
                    End If
                Next
            End If
        Next
    End Sub

    ''' <summary>
    ''' Maps a team ID to the Index of the first team row with that IDTeam, returned as text.
    ''' Callers test for "" before converting.
    ''' </summary>
    Public Function Find_Index_Team_OF2_2012(ByVal ID_Team As Integer) As String
        ' Display view. It is disposed: a view left alive keeps listening to the table, and the kit
        ' reader, which calls this once per team, then slows down with every change it writes.
        Using view As New DataView()
            view.Table = Main_Form.Table_Teams_2012

            ' Filter rows if requested
            Dim ID_Team_S As String = ID_Team.ToString
            ' The ID goes into the filter as a quoted literal compared against the IDTeam column.
            ' The view then holds only matching rows, so Item(0) is the first match in table
            ' order.
            view.RowFilter = "IDTeam =  '" & ID_Team_S & "' "

            If view.Count = 0 Then
                ' Aucune team correspondante
                Return ""
            Else
                ' Retourne l'index
                Return CInt(view.Item(0)("Index")).ToString
            End If
        End Using

    End Function
    ''' <summary>
    ''' Same lookup against the formations table's ID column. It returns the formation record number
    ''' f as text, or "".
    ''' </summary>
    Public Function Find_Index_Formation_OF2_2012(ByVal ID_Team As Integer) As String
        ' Display view
        Dim view As New DataView()
        view.Table = Main_Form.Table_Formations_2012_OF2

        ' Filter rows if requested
        Dim ID_Team_S As String = ID_Team.ToString
        view.RowFilter = "ID =  '" & ID_Team_S & "' "

        If view.Count = 0 Then
            ' Aucune team correspondante
            Return ""
        Else
            ' Retourne l'index
            Return CInt(view.Item(0)("Index")).ToString
        End If

    End Function
    ''' <summary>
    ''' Maps a team ID to its roster record number rn as text. FindPlayerInTeamAndClub_OF2_2012 uses
    ''' it to index the roster and number arrays.
    ''' </summary>
    Public Function Find_Index_Rosters_OF2_2012(ByVal ID_Team As Integer) As String
        ' Display view
        Dim view As New DataView()
        view.Table = Main_Form.Table_Rosters_2012

        ' Filter rows if requested
        Dim ID_Team_S As String = ID_Team.ToString
        view.RowFilter = "ID =  '" & ID_Team_S & "' "

        If view.Count = 0 Then
            ' Aucune team correspondante
            Return ""
        Else
            ' Retourne l'index
            Return CInt(view.Item(0)("Index")).ToString
        End If

    End Function
    ''' <summary>
    ''' Maps a team ID to its kit record number k as text, or "" when the kits table has no row with
    ''' that ID.
    ''' </summary>
    Public Function Find_Index_Kits_OF2(ByVal ID_Team As Integer) As String
        ' Display view
        Dim view As New DataView()
        view.Table = Main_Form.Table_Kits_2012

        ' Filter rows if requested
        Dim ID_Team_S As String = ID_Team.ToString
        view.RowFilter = "ID =  '" & ID_Team_S & "' "

        If view.Count = 0 Then
            ' Aucune team correspondante
            Return ""
        Else
            ' Retourne l'index
            Return CInt(view.Item(0)("Index")).ToString
        End If

    End Function


#End Region

#Region "ID Teams"
    ''' <summary>
    ''' Maps a team ID to its position in the ID-team list (data line number, header excluded). That
    ''' position serves both as Order_Base and as the value tested against the category ranges.
    ''' </summary>
    Public Function Find_Index_IDTeam2_OF2_2012(ByVal ID_Team As Integer) As String
        ' Display view
        Dim view As New DataView()
        view.Table = Main_Form.Table_ID_Teams_2012_OF2

        ' Filter rows if requested
        Dim ID_Team_S As String = ID_Team.ToString
        view.RowFilter = "ID =  '" & ID_Team_S & "' "

        If view.Count = 0 Then
            ' Aucune team correspondante
            Return ""
        Else
            ' Retourne l'index
            Return CInt(view.Item(0)("Index")).ToString
        End If

    End Function
    ''' <summary>
    ''' Rebuilds the ID-team list from a semicolon-separated text file. The first line is treated as
    ''' a header and skipped, and each later line becomes a row with its position and four fields.
    ''' </summary>
    Public Sub LireIDTeams_OF2_2012()

        Main_Form.Table_ID_Teams_2012_OF2.Clear()
        Dim idteams12 As String
        Dim idteams_path As String

        ' Version_DLC_OF_2012 must already be set, which Charger_OF2_2012 does. Only the exact
        ' text "4.00" selects the DLC list, and any other value, including an empty one, selects
        ' the default list.
        Select Case Version_DLC_OF_2012

            Case "4.00"
                idteams_path = Path_ID_Teams_DLC_4_2012_cfg
            Case Else
                idteams_path = Path_ID_Teams_2012_cfg
        End Select

        ' Creating the IDTeam Table
        Dim streader As IO.StreamReader

        ' Encoding.Default is the system's ANSI code page on .NET Framework, so non-ASCII names
        ' are decoded with that code page.
        streader = New IO.StreamReader(idteams_path, System.Text.Encoding.Default)

        Dim cpt2012 As Integer = 0

        While streader.EndOfStream = False

            idteams12 = streader.ReadLine()
            If cpt2012 > 0 Then

                row = Main_Form.Table_ID_Teams_2012_OF2.NewRow()

                ' Each data line needs at least four fields. A shorter line, including an empty
                ' line, makes res(1), res(2) or res(3) throw IndexOutOfRangeException.
                Dim res As Object = Split(idteams12, ";")

                row("Index") = cpt2012 - 1
                ' Fields are stored in file order: team index, team ID, name, real name.
                ' Find_Index_IDTeam2_OF2_2012 filters on the ID field.
                row("Index_Team") = res(0)
                row("ID") = res(1)
                row("Name") = res(2)
                row("Real_Name") = res(3)

                Main_Form.Table_ID_Teams_2012_OF2.Rows.Add(row)

            End If
            cpt2012 += 1
        End While
        ' Closing releases the config file, which stays locked from opening until this point.
        streader.Close()

    End Sub

#End Region


End Module
