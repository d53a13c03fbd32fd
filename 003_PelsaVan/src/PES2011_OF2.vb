Imports System.IO

''' <summary>
''' Loads the 2011 edit file into src_OF2011 and fills Table_Players_2011 and Table_Teams_2011,
''' as PES2010_OF2 does for 2010. The offsets and record lengths are those of Parametres_2011.
''' </summary>
Module PES2011_OF2

    ''' <summary>
    ''' Shared by every pass of the player loop below; each pass takes a new row from NewRow before
    ''' filling it, because a DataRow already added to a table cannot be added again.
    ''' </summary>
    Dim row As DataRow
    ''' <summary>
    ''' Same role for the team loop. Both are module fields, so two loads running at the same time
    ''' would write into the same row.
    ''' </summary>
    Dim Trow As DataRow

    ''' <summary>
    ''' A file of any other size than OF_Lenght_2011 is refused before any table is touched.
    ''' </summary>
    Public Sub Charger_OF2011(ByVal filename As String)

        ' The whole file is read before its size is checked. A refused file still replaces
        ' src_OF2011, while both tables keep the rows of the last good load.
        src_OF2011 = File.ReadAllBytes(filename)

        ' Only an exact size match passes. Every copy below reads src_OF2011 at fixed offsets
        ' (Offset_OF_Players_2011, Offset_OF_TeamsNames_2011, Offset_OF_Chants_2011) for fixed
        ' counts, so a shorter file would make Buffer.BlockCopy throw partway through, after a
        ' table had already been cleared.
        If src_OF2011.Length <> OF_Lenght_2011 Then
            MyLog.Write("Wrong file loaded", cLog.LEVEL._ERROR)
            ' The MessageBox names the file expected, Original_OF_Name_2011, and the MsgBox after
            ' it gives the expected size in bytes.
            MessageBox.Show("WRONG FILE" & vbLf & "The file is corrupted or open [PC] " & Original_OF_Name_2011, "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Error)
            MsgBox("The file should have : " & OF_Lenght_2011 & " octets")
            ' Leaving here returns before either table is cleared.
            Exit Sub
        End If

        ' Each of the two readers copies its own blocks from src_OF2011 and clears and refills
        ' only its own table. Their results do not depend on each other.
        Read_data_players_OF2011()
        Lire_Teamname_OF2011()

    End Sub

    ''' <summary>
    ''' One row per player record, Index being the record number. The team links and shirt
    ''' numbers are not in the player record: they start at -1 and a single space.
    ''' </summary>
    Public Sub Read_data_players_OF2011()

        ' Rows are rebuilt from nothing on every load, so Index always equals the row's position
        ' and the record number in the file.
        Main_Form.Table_Players_2011.Clear()

        ' One flat buffer holds every player slot: NB_Max_Players_OF_2011 records of
        ' Data_Players_Lenght_2011 bytes each, copied in a single BlockCopy from
        ' Offset_OF_Players_2011.
        ReDim Players_Data_2011(NB_Max_Players_OF_2011 * Data_Players_Lenght_2011 - 1)
        Buffer.BlockCopy(src_OF2011, Offset_OF_Players_2011, Players_Data_2011, 0, Players_Data_2011.Length)

        ' Each slot gives a row, empty or not; no record is skipped.
        For I As Integer = 0 To NB_Max_Players_OF_2011 - 1

            ReDim players_OF2011(I)(Data_Players_Lenght_2011 - 1)
            Buffer.BlockCopy(Players_Data_2011, Data_Players_Lenght_2011 * I, players_OF2011(I), 0, Data_Players_Lenght_2011)
            ' The one pl11 reader is pointed at record I, so every pl11 property read below
            ' decodes this record only.
            pl11.playerData = players_OF2011(I)

            row = Main_Form.Table_Players_2011.NewRow()
            row("Index") = I
            row("PlayerID") = pl11.PlayedID
            row("First_ID") = pl11.FirstID
            row("Fake_ID") = pl11.FakeID
            row("Nom") = pl11.PlayerName
            row("NomDos") = pl11.ShirtName
            row("Commentaire") = pl11.CallName
            row("EspacementLettre") = pl11.Spacing
            row("Nationalite") = pl11.Nationality
            row("Age") = pl11.Age
            row("Taille") = pl11.Height
            row("Poids") = pl11.Weight
            row("PiedFort") = pl11.StrongerFoot
            row("FrequenceBlessure") = pl11.Injury
            row("TypedeProgression") = pl11.GrowthType
            row("MouvDribble") = pl11.DribblingStyle
            row("CoupFranc") = pl11.FreeKickStyle
            row("TirauBut") = pl11.PenaltyKickStyle
            row("Degagement") = pl11.DropKickStyle
            row("Danseapresbut1") = pl11.GoalCelebration1
            row("Danseapresbut2") = pl11.GoalCelebration2
            row("Coteprefere") = pl11.FavouredSide
            ' Registered decodes the low 4 bits of byte &H1F against the 2010 list. Codes 12 to 15
            ' give "".
            row("Positionenregistree") = pl11.Registered
            ' These twelve columns hold the 2010 positions. WF, SMF and SB are true if either side
            ' flag of their pair is set, CWP reads SW, and WB, put in column AL, is bit 1 of byte
            ' &H79.
            row("AV") = pl11.CF
            row("SA") = pl11.SS
            row("AI") = pl11.WF
            row("MO") = pl11.AMF
            row("ML") = pl11.SMF
            row("MC") = pl11.CMF
            row("AL") = pl11.WB
            row("MdF") = pl11.DMF
            row("AR") = pl11.SB
            row("SAC") = pl11.CB
            row("LAC") = pl11.CWP
            row("GB") = pl11.GK
            row("Attaque") = pl11.Attack
            row("Defense") = pl11.Defence
            row("Equilibre") = pl11.BodyBalance
            row("VitesseMaximum") = pl11.TopSpeed
            row("ConditionPhysique") = pl11.Stamina
            ' Acceleration returns Defence_Resistance.
            row("Acceleration") = pl11.Acceleration
            row("Reaction") = pl11.Response
            row("Agilite") = pl11.Agility
            row("PrDribble") = pl11.DribbleAcc
            row("VtDribble") = pl11.DribbleSpeed
            row("PrPasseCourte") = pl11.ShortPassAcc
            row("VtPasseCourte") = pl11.ShortPassSpeed
            row("PrPasseLongue") = pl11.LongPassAcc
            row("VtPasseLongue") = pl11.LongPassSpeed
            row("PrecisionTir") = pl11.ShootAcc
            row("PuissanceTir") = pl11.ShootPower
            row("TechniqueTir") = pl11.ShootTechnique
            row("PrecisionCF") = pl11.FKAcc
            row("Effet") = pl11.Swerve
            row("Tete") = pl11.Header
            row("Detente") = pl11.Jump
            row("Technique") = pl11.Technique
            ' Aggression returns Attack_Resistance, the same way Acceleration reads
            ' Defence_Resistance.
            row("Agressivite") = pl11.Aggression
            row("Mental") = pl11.Mentality
            row("TechniqueGardien") = pl11.GKSkill
            row("Jeud'equipe") = pl11.TeamWork
            row("Endurance") = pl11.ConditionFitness
            row("PrPiedFaible") = pl11.WeakFootAcc
            row("FrPiedFaible") = pl11.WeakFootFreq
            row("P01") = pl11.P01
            row("P02") = pl11.P02
            row("P03") = pl11.P03
            row("P04") = pl11.P04
            row("P05") = pl11.P05
            row("P06") = pl11.P06
            row("P07") = pl11.P07
            row("P08") = pl11.P08
            row("P09") = pl11.P09
            row("P10") = pl11.P10
            row("P11") = pl11.P11
            row("P12") = pl11.P12
            row("P13") = pl11.P13
            row("P14") = pl11.P14
            row("P15") = pl11.P15
            row("P16") = pl11.P16
            row("P17") = pl11.P17
            row("P18") = pl11.P18
            ' P19 is bit 0 of byte &H79, not a 2013 field. P20 and P21 take the two named 2013
            ' abilities that follow.
            row("P19") = pl11.P19
            row("P20") = pl11.P01_Overlapping_Run
            row("P21") = pl11.P02_Deep_Cover
            ' Columns from Reflexe through S23 read the skill fields S01 to S23 in order.
            row("Reflexe") = pl11.S01
            row("Passeur") = pl11.S02
            row("Buteur1contre1") = pl11.S03
            row("Penalty") = pl11.S04
            row("Passesanscontrole") = pl11.S05
            row("Exterieur") = pl11.S06
            row("Marquage") = pl11.S07
            row("TacleGlisse") = pl11.S08
            row("Couverture") = pl11.S09
            row("Defenseenligne") = pl11.S10
            row("Gardiensurpenalty") = pl11.S11
            row("Gardien1contre1") = pl11.S12
            row("ToucheLongue") = pl11.S13
            row("S14") = pl11.S14
            row("S15") = pl11.S15
            row("S16") = pl11.S16
            row("S17") = pl11.S17
            row("S18") = pl11.S18
            row("S19") = pl11.S19
            row("S20") = pl11.S20
            row("S21") = pl11.S21
            row("S22") = pl11.S22
            row("S23") = pl11.S23
            row("Dribble") = pl11.Dribbling
            row("Garderleballonendribble") = pl11.TacticalDribbling
            row("Placement") = pl11.Positionning
            row("Leader") = pl11.Playmaking
            row("Buteur") = pl11.Scoring
            row("Joueurdepointe") = pl11.PostPlayer
            row("Lignes") = pl11.DFPositionning
            row("Tiraucentre") = pl11.ShootFromDistance
            row("Cote") = pl11.Side
            row("Centre") = pl11.Centre
            ' These dribble and shot columns read the named S14 to S20 members out of number
            ' order: column CRonaldoDribble reads S18, column CruyffTurn reads S14, and so on. The
            ' column name, not the S number, decides the pairing.
            row("CRonaldoDribble") = pl11.S18_CR7
            row("FlipFlapDribble") = pl11.S17_FlipFlap
            row("ChipBall") = pl11.S20_Chip_Ball
            row("SpecialStepOver") = pl11.S19_Special_Step_Over
            row("CruyffTurn") = pl11.S14_Cruyff_Turn
            row("OneFootedRoulette") = pl11.S16_One_Footed_Roulette
            row("ClassicalRoulette") = pl11.S15_Classical_Roulette
            row("SpecialCurling") = pl11.Special_Curling_Shot
            row("Boots") = pl11.Boot
            row("Gloves") = pl11.Gloves
            row("HairSlot") = pl11.HairSlot
            row("Activation_Hair") = pl11.Activation_Hair
            row("Activation_Face") = pl11.Activation_Face
            row("LinkingHair") = pl11.HasLinkedHair
            row("LinkingFace") = pl11.HasLinkedFace
            row("FaceMode") = pl11.FaceMode
            row("FBR") = pl11.FriendshipBraceletRight
            row("CFBR") = pl11.FriendshipBraceletRightColour
            row("FBL") = pl11.FriendshipBraceletLeft
            row("CFBL") = pl11.FriendshipBraceletLeftColour
            row("WBR") = pl11.WristbandRight
            row("CWBR") = pl11.WristbandRightColour
            row("WBL") = pl11.WristbandLeft
            row("CWBL") = pl11.WristbandLeftColour
            row("UnderShort") = pl11.Undershorts
            row("ColorUnderShort") = pl11.UndershortsColour
            row("Tape") = pl11.Tape
            row("UniformSocks") = pl11.UniformSocks
            row("UniformSleeves") = pl11.UniformSleeves
            row("NeckLength") = pl11.Neck_Lenght
            row("NeckWidth") = pl11.Neck_Size
            row("ShoulderHeight") = pl11.Shoulder_Height
            row("ShoulderWidth") = pl11.Shoulder_Width
            row("Chest") = pl11.Chest_Measurement
            row("Waist") = pl11.Waist_Size
            row("Arm") = pl11.Arm_Size
            row("LegCirc") = pl11.Thigh_Size
            row("Calf") = pl11.Calf_Size
            row("LegLength") = pl11.Leg_Lenght
            row("HeadLength") = pl11.Head_Lenght
            row("HeadWidth") = pl11.Head_Width
            row("HeadDepth") = pl11.Head_Depth
            row("Eyes_Color1") = pl11.EyesColor1
            row("Eyes_Color2") = pl11.EyesColor2
            row("SkinColor") = pl11.SkinColor
            row("SkinTexture") = pl11.SkinType
            ' The three Kitserver columns are not in the player record, so each gets an empty
            ' string.
            row("FaceKitserver") = ""
            row("HairKitserver") = ""
            row("BootKitserver") = ""
            row("ActiveCallname") = pl11.ActiveCallname
            row("Reputation") = pl11.Reputation
            row("Attack_Level") = pl11.Attack_Level
            row("Untucked") = pl11.Untucked_shirt
            row("Tight_kit") = pl11.Tight_Kit
            row("Inners") = pl11.Inners
            row("Beard_Type") = pl11.Beard_Type
            row("Beard_Darkness") = pl11.Beard_Darkness
            row("FaceSlot") = pl11.FaceSlot
            row("HairMode") = pl11.HairMode
            row("Hair_Color1_R") = pl11.Hair_Color1_R
            row("Hair_Color2_G") = pl11.Hair_Color2_G
            row("Hair_Color3_B") = pl11.Hair_Color3_B
            row("Accessory_Hair_Color1_R") = pl11.Accessory_Hair_Color1_R
            row("Accessory_Hair_Color2_G") = pl11.Accessory_Hair_Color2_G
            row("Accessory_Hair_Color3_B") = pl11.Accessory_Hair_Color3_B
            row("Wrinkles") = pl11.Wrinkles
            row("Facial_Build") = pl11.Facial_Build
            row("Jaw_Width_Height") = pl11.Jaw_Width_Height
            row("Jaw_Width_Width") = pl11.Jaw_Width_Width
            row("Cheekbone_Size") = pl11.Cheekbone_Size
            row("Cheek_Size") = pl11.Cheek_Size
            row("Face_Size") = pl11.Face_Size
            row("Face_Position") = pl11.Face_Position
            row("Forehead") = pl11.Forehead
            row("Eyebrow_Shape") = pl11.Eyebrow_Shape
            row("Eyebrow_Thickness") = pl11.Eyebrow_Thickness
            row("Eyebrow_Type") = pl11.Eyebrow_Type
            row("Brows_Angle") = pl11.Brows_Angle
            row("Brows_Height") = pl11.Brows_Height
            row("Eyebrow_Spacing") = pl11.Eyebrow_Spacing
            row("Brow_Lenght") = pl11.Brow_Lenght
            row("Brows_Depth_Forehead") = pl11.Brows_Depth_Forehead
            row("Brows_Darkness") = pl11.Brows_Darkness
            row("Eyebrow_Color1_R") = pl11.Eyebrow_Color1_R
            row("Eyebrow_Color2_G") = pl11.Eyebrow_Color2_G
            row("Eyebrow_Color3_B") = pl11.Eyebrow_Color3_B
            row("Eyes") = pl11.Eyes
            row("Bottom_Eyelid") = pl11.Bottom_Eyelid
            row("Eye_Shape") = pl11.Eye_Shape
            row("Eye_Size_Upper") = pl11.Eye_Size_Upper
            row("Eye_Size_Lower") = pl11.Eye_Size_Lower
            row("Eye_Width") = pl11.Eye_Width
            row("Eye_Position_Height") = pl11.Eye_Position_Height
            row("Eye_Position_Distance") = pl11.Eye_Position_Distance
            row("Inner_Eye_Corner") = pl11.Inner_Eye_Corner
            row("Eye_Corner") = pl11.Eye_Corner
            row("Eyes_Depth") = pl11.Eyes_Depth
            row("Eyes_Pupil_Size") = pl11.Eyes_Pupil_Size
            row("Eyes_Pupil_Position_Vertical") = pl11.Eyes_Pupil_Position_Vert
            row("Eyes_Pupil_Position_Horizontal") = pl11.Eyes_Pupil_Position_Hori
            row("Ear_Shape") = pl11.Ear_Shape_Offset
            row("Ears_Size_Lenght") = pl11.Ears_Size_Lenght
            row("Ears_Size_Width") = pl11.Ears_Size_Width
            row("Nose_Depth_Size1") = pl11.Nose_Depth_Size1
            row("Nose_Depth_Size2") = pl11.Nose_Depth_Size2
            row("Nasal_Bridge_Width_Lenght") = pl11.Nasal_Bridge_Width_Lenght
            row("Nasal_Bridge_Width_Width") = pl11.Nasal_Bridge_Width_Width
            row("Nasal_Bridge") = pl11.Nasal_Bridge
            row("Nose_Angle") = pl11.Nose_Angle
            row("Nostril_Shape_Angle") = pl11.Nostril_Shape_Angle
            row("Nostril_Shape_Thickness") = pl11.Nostril_Shape_Thickness
            row("Nostril_Size") = pl11.Nostril_Size
            row("Mouth_Type") = pl11.Mouth_Type
            row("Mouth_Width") = pl11.Mouth_Width
            row("Mouth_Position") = pl11.Mouth_Position
            row("Mouth_Depth_Lip_Protusion") = pl11.Mouth_Depth_Lip_Protusion
            row("Mouth_Depth") = pl11.Mouth_Depth
            row("Mouth_Upper_Lip_Thickness") = pl11.Mouth_Upper_Lip_Thickness
            row("Mouth_Upper_Lip_Shape") = pl11.Mouth_Upper_Lip_Shape
            row("Mouth_Lower_Lip_Thickness") = pl11.Mouth_Lower_Lip_Thickness
            row("Mouth_Lower_Lip_Shape") = pl11.Mouth_Lower_Lip_Shape
            row("Mouth_Shape") = pl11.Mouth_Shape
            row("Jaw_Lenght") = pl11.Jaw_Lenght
            row("Jaw_Width") = pl11.Jaw_Width
            row("Jaw_Depth") = pl11.Jaw_Depth
            row("Beard_Color1_R") = pl11.Beard_Color1_R
            row("Beard_Color2_G") = pl11.Beard_Color2_G
            row("Beard_Color3_B") = pl11.Beard_Color3_B
            row("PlayerType") = pl11.PlayedType

            ' The team links and shirt numbers live outside the player record. They start at -1
            ' and a single space until some other code fills them.
            row("SelNat") = -1
            row("Team") = -1
            row("Other") = -1
            row("Classic") = -1
            row("NumeroSelNat") = " "
            row("NumeroClub") = " "
            row("NumeroClassic") = " "
            row("Numero_Other") = " "

            ' The row is only added after all its columns are set. Its Index column matches its
            ' position in the table.
            Main_Form.Table_Players_2011.Rows.Add(row)

        Next

    End Sub

    ''' <summary>
    ''' One row per team slot, database and edit teams, from its team-name record and the chant byte of its chant record; the
    ''' kit, stadium and activation columns are not read here and get neutral values.
    ''' </summary>
    Public Sub Lire_Teamname_OF2011()

        ' The team table is rebuilt from nothing, in the same way as the player table.
        Main_Form.Table_Teams_2011.Clear()

        ' Team-name records are NB_Max_Teams_OF_2011 slots of Data_TeamNames_Lenght_2011 bytes
        ' from Offset_OF_TeamsNames_2011. With 1140-byte records, slot 3 starts at 3420 in this
        ' buffer.
        ReDim Teams_Data_2011(NB_Max_Teams_OF_2011 * Data_TeamNames_Lenght_2011 - 1)
        Buffer.BlockCopy(src_OF2011, Offset_OF_TeamsNames_2011, Teams_Data_2011, 0, Teams_Data_2011.Length)

        ReDim Chants_Data_2011(NB_Max_Teams_OF_2011 * Data_Chants_Lenght_2011 - 1)
        Buffer.BlockCopy(src_OF2011, Offset_OF_Chants_2011, Chants_Data_2011, 0, Chants_Data_2011.Length)

        For I As Integer = 0 To NB_Max_Teams_OF_2011 - 1

            ' Each team record gets its own array in nations_OF2011(I), and team11 is pointed at
            ' it, so the properties below read only slot I.
            ReDim nations_OF2011(I)(Data_TeamNames_Lenght_2011 - 1)
            Buffer.BlockCopy(Teams_Data_2011, Data_TeamNames_Lenght_2011 * I, nations_OF2011(I), 0, Data_TeamNames_Lenght_2011)
            team11.teamData = nations_OF2011(I)

            ' Only the first 4 bytes of each chant record are kept, taken with a stride of
            ' Data_Chants_Lenght_2011. They are stored in other_OF2012, so loading a 2011 file
            ' replaces that array's first NB_Max_Teams_OF_2011 entries.
            ReDim other_OF2012(I)(3)
            Buffer.BlockCopy(Chants_Data_2011, Data_Chants_Lenght_2011 * I, other_OF2012(I), 0, 4)
            ' other11 is pointed at those 4 bytes. Chant, read further down, comes from them.
            other11.OtherData = other_OF2012(I)

            Trow = Main_Form.Table_Teams_2011.NewRow()
            Trow("Index") = I
            Trow("IDTeam") = team11.IDTeam
            ' Most language names read the 2010 team layout. The Team11 class only adds the last
            ' three names.
            Trow("TeamName1") = team11.TeamName
            Trow("TeamName_French") = team11.TeamName_French
            Trow("TeamName_German") = team11.TeamName_German
            Trow("TeamName_Italian") = team11.TeamName_Italian
            Trow("TeamName_Spanish") = team11.TeamName_Spanish
            Trow("TeamName_Japanese") = team11.TeamName_Japanese
            Trow("TeamName_Korean") = team11.TeamName_Korean
            Trow("TeamName_Chinese") = team11.TeamName_Chinese
            Trow("TeamName_USA") = team11.TeamName_USA
            Trow("TeamName_Polish") = team11.TeamName_Polish
            Trow("TeamName_Portugues") = team11.TeamName_Portugues
            Trow("TeamName_Mexican") = team11.TeamName_Mexican
            Trow("TeamName_Russian") = team11.TeamName_Russian
            Trow("TeamName_Greek") = team11.TeamName_Greek
            Trow("TeamName_Swedish") = team11.TeamName_Swedish
            Trow("TeamName_Dutch") = team11.TeamName_Dutch
            ' Brasilian, Turkish and Unk are the three names added by Team11. They are each 29
            ' bytes, read from the second halves of the Spanish, Japanese and Korean slots, and
            ' cut at the first zero byte.
            Trow("TeamName_Brasilian") = team11.TeamName_Brasilian
            Trow("TeamName_Turkish") = team11.TeamName_Turkish
            Trow("TeamName_Unk") = team11.TeamName_Unk
            ' No second name is read from the 2011 record, so TeamName2 is empty.
            Trow("TeamName2") = ""
            Trow("TeamAbrev") = team11.TeamAbrev
            Trow("Stadium") = team11.Stadium

            ' Home stadium details are not read from the 2011 file; they stay as empty strings.
            Trow("HomeStadium") = ""
            Trow("Built") = ""
            Trow("Capacity") = ""
            Trow("City") = ""
            Trow("HomeBall") = ""

            ' Kit locations and kit activations are not read here; they are set to 0.
            Trow("GKHomeLoc") = 0
            Trow("GKAwayLoc") = 0
            Trow("PlHomeLoc") = 0
            Trow("PlAwayLoc") = 0
            Trow("ActivGKHome") = 0
            Trow("ActivGKAway") = 0
            Trow("ActivPlHome") = 0
            Trow("ActivPlAway") = 0

            ' The three colours are stored in the table as text, using the ToString of each value.
            Trow("Color1") = team11.Color1.ToString
            Trow("Color2") = team11.Color2.ToString
            Trow("Color3") = team11.Color3.ToString
            ' ActivChant comes from the team record, while Chants comes from the 4 bytes of the
            ' chant record.
            Trow("ActivChant") = team11.ActivChant
            Trow("Chants") = other11.Chant

            ' Flag, kit, roster and formation IDs are set to 0. Only IDLogo and ID3 are taken from
            ' the team record.
            Trow("Flags") = 0
            Trow("SlotFlag") = 0
            Trow("ID_Kits") = 0
            Trow("ID_Rosters") = 0
            Trow("ActivID1") = 0
            Trow("ActivID22") = 0
            Trow("IDLogo") = team11.IDLogo
            Trow("ID3") = team11.ID3
            Trow("ID_Formation") = 0

            ' Rows are added in slot order, so Index matches both the row's position and the slot
            ' number in the team-name and chant blocks.
            Main_Form.Table_Teams_2011.Rows.Add(Trow)

        Next

    End Sub

End Module
