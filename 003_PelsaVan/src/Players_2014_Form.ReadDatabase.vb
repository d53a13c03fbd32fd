' Unpacks three binary database buffers already held in memory into DataTables on Main_Form:
' player records, team roster and number records, and callname records. Each buffer starts with a
' count of sub-tables, followed by a directory of 12-byte entries whose first two 32-bit fields
' give a section's offset and size. Each reader copies one section out of its buffer and cuts it
' into fixed-length records. Each record is handed to a parser object (pl13, rost_numb13 or
' Callnames13) by setting its data property, and that object's properties are then copied into a
' new DataRow. The target tables are cleared first, so running a reader again rebuilds its table
' instead of appending to it. The roster reader also writes into Table_Teams_2013, so that table
' needs its rows in place before that reader runs.
Imports System.Data
Imports System.Data.OleDb
Imports System.Threading.Thread
Imports DevExpress.XtraEditors.Controls
Imports System.Math

Partial Public Class Players_2014_Form
    Inherits System.Windows.Forms.Form

#Region "Player DB"

    ''' <summary>
    ''' Rebuilds Table_Players_2014 from the first section of Players_DB_dt04_Unz, one row per
    ''' fixed-length player record. It keeps the section bytes in Players_Data_OF2014 and each
    ''' record's own copy in players_OF2013.
    ''' </summary>
    Public Sub Read_data_players_DB()
        Main_Form.Table_Players_2014.Clear()

        ' The first 32-bit value is the number of directory entries. A value of 0 gives empty
        ' arrays below, and the read of Arraynodeoffsety(0) then throws, so the buffer must hold
        ' at least one entry.
        Dim nbtabintra As Integer = BitConverter.ToUInt32(Players_DB_dt04_Unz, 0) 'nb de table intra fichier dans database3
        Dim Arraynodeoffsety(nbtabintra - 1) As Object
        Dim Arraynodesizey(nbtabintra - 1) As Object

        ' Entry k starts at byte 8 + 12k, with the offset in its first four bytes and the size in
        ' the next four; for k = 1 the offset is at byte 20 and the size at byte 24. Bytes 4 to 7
        ' and the last four bytes of each entry are not read here.
        For k As Integer = 0 To nbtabintra - 1
            Arraynodeoffsety(k) = BitConverter.ToUInt32(Players_DB_dt04_Unz, 8 + (k * 12))
            Arraynodesizey(k) = BitConverter.ToUInt32(Players_DB_dt04_Unz, 12 + (k * 12))
        Next k

        ' Only the first section is used for players.
        Offset_DB_04_Players_2013 = Arraynodeoffsety(0)

        Players_Data_OF2014 = New Byte((Arraynodesizey(0) - 1)) {}
        ' The offset and size come back from the Object arrays as boxed UInt32 values and are
        ' converted implicitly for BlockCopy's Integer parameters. The destination was sized to
        ' exactly the section length, so this copy fills it completely.
        Buffer.BlockCopy(Players_DB_dt04_Unz, Offset_DB_04_Players_2013, Players_Data_OF2014, 0, Arraynodesizey(0))

        ' The record count is section size over record size: a 1000-byte section of 100-byte
        ' records gives 10 players. CInt rounds the floating quotient, so the section is expected
        ' to be a whole multiple of the record length.
        NB_Players_Max_DB_2013 = CInt(Players_Data_OF2014.Length / Data_Players_Lenght_2014)

        ' players_OF2013 must already have at least NB_Players_Max_DB_2013 slots, and each slot
        ' gets a freshly allocated copy of one record.
        For i As Integer = 0 To NB_Players_Max_DB_2013 - 1
            players_OF2013(i) = New Byte((Data_Players_Lenght_2014 - 1)) {}
            ' Record i starts at Data_Players_Lenght_2014 * i; with 100-byte records, record 3
            ' covers bytes 300 to 399 of the section.
            Buffer.BlockCopy(Players_Data_OF2014, (Data_Players_Lenght_2014 * i), players_OF2013(i), 0, Data_Players_Lenght_2014)
            ' pl13 is one parser object reused for every record, and its properties read the
            ' buffer assigned here. This assignment must therefore come before any column is
            ' filled, or the row would carry the previous player's values.
            pl13.playerData = players_OF2013(i)

            ' row is reused for each record: it is filled field by field and added to the table at
            ' the end of the loop body.
            row = Main_Form.Table_Players_2014.NewRow()
            ' Index is the record's position in the section, which ties the row to
            ' players_OF2013(i) and to byte offset Data_Players_Lenght_2014 * i.
            row("Index") = i
            row("ID") = pl13.PlayedID
            row("First_ID") = pl13.FirstID
            row("Fake_ID") = pl13.FakeID
            row("PlayerType") = pl13.PlayedType
            row("Japanese_Name") = pl13.Player_Japanese_Name
            row("Name") = pl13.PlayerName
            row("NomDos") = pl13.ShirtName
            row("Commentaire") = pl13.CallName
            row("ActiveCallname") = pl13.ActiveCallname
            row("EspacementLettre") = pl13.Spacing
            row("Nationality") = pl13.Nationality
            row("Age") = pl13.Age
            row("PiedFort") = pl13.StrongerFoot
            row("FrequenceBlessure") = pl13.Injury
            row("TypedeProgression") = pl13.GrowthType
            row("Attack_Level") = pl13.Attack_Level
            row("Reputation") = pl13.Reputation
            row("GK") = pl13.GK
            row("RB") = pl13.RB
            row("CB") = pl13.CB
            row("SW") = pl13.SW
            row("LB") = pl13.LB
            row("RMF") = pl13.RMF
            row("AMF") = pl13.AMF
            row("CMF") = pl13.CMF
            row("DMF") = pl13.DMF
            row("LMF") = pl13.LMF
            row("RWF") = pl13.RWF
            row("SS") = pl13.SS
            row("CF") = pl13.CF
            row("LWF") = pl13.LWF
            row("Coteprefere") = pl13.FavouredSide
            row("Registered_Position") = pl13.Registered_Position
            row("Attacking_Prowess") = pl13.Attack
            row("Ball_Control") = pl13.Defence
            row("Dribbling") = pl13.BodyBalance
            row("Lofted_Pass") = pl13.TopSpeed
            row("Low_Pass") = pl13.Stamina
            row("Finishing") = pl13.Defence_Resistance
            row("Place_Kicking") = pl13.Response
            row("Controlled_Spin") = pl13.Agility
            row("Header") = pl13.DribbleAcc
            row("Defensive_Prowess") = pl13.DribbleSpeed
            row("Ball_Winning") = pl13.ShortPassAcc
            row("Kicking_Power") = pl13.ShortPassSpeed
            row("Speed") = pl13.LongPassAcc
            row("Explosive_Power") = pl13.LongPassSpeed
            row("Body_Balance") = pl13.ShootAcc
            row("Jump") = pl13.ShootPower
            row("Goalkeeping") = pl13.ShootTechnique
            row("Saving") = pl13.FKAcc
            row("Tenacity") = pl13.Swerve
            row("Stamina") = pl13.Header
            row("Form") = pl13.Jump
            row("Injury_Resistance") = pl13.Injury
            row("Weak_Foot_Usage") = pl13.Attack_Resistance
            row("Weak_Foot_Accuracy") = pl13.Mentality
            row("TechniqueGardien") = pl13.GKSkill
            row("Jeud'equipe") = pl13.TeamWork
            row("Endurance") = pl13.ConditionFitness
            row("PrPiedFaible") = pl13.WeakFootAcc
            row("FrPiedFaible") = pl13.WeakFootFreq
            row("P01") = pl13.P01
            row("Trickster") = pl13.P02
            row("Mazing_Run") = pl13.P03
            row("Speeding_Bullet") = pl13.P04
            row("Incisive_Run") = pl13.P05
            row("Long_Ball_Expert") = pl13.P06
            row("Early_Cross") = pl13.P07
            row("Long_Ranger") = pl13.P08
            row("Scissors_Feint") = pl13.P09
            row("Flip_Flap") = pl13.P10
            row("Marseille_Turn") = pl13.P11
            row("Sombrero") = pl13.P12
            row("Precise_Touch") = pl13.P13
            row("Long_Range_Drive") = pl13.P14
            row("Knuckle_Shot") = pl13.P15
            row("Acrobatic_Finishing") = pl13.P16
            row("First_Time_Shot") = pl13.P17
            row("One_Touch_Pass") = pl13.P18
            row("Passesanscontrole") = pl13.S01
            row("Exterieur") = pl13.S02
            row("ToucheLongue") = pl13.S03
            row("Weighted_Pass") = pl13.S04
            row("Pinpoint_Crossing") = pl13.S05
            row("Outside_Curler") = pl13.S06
            row("Low_Punt_Trajectory") = pl13.S07
            row("Long_Throw") = pl13.S08
            row("GK_Long_Throw") = pl13.S09
            row("Man_Marking") = pl13.S10
            row("Track_Back") = pl13.S11
            row("Captaincy") = pl13.S12
            row("Super_Sub") = pl13.S13
            row("S14") = pl13.S14
            row("S15") = pl13.S15
            row("S16") = pl13.S16
            row("S17") = pl13.S17
            row("S18") = pl13.S18
            row("S19") = pl13.S19
            row("S20") = pl13.S20
            row("S21") = pl13.S21
            row("S22") = pl13.S22
            row("S23") = pl13.S23
            row("S24") = pl13.S24
            row("S25") = pl13.S25
            row("S26") = pl13.S26
            row("HairSlot") = pl13.HairSlot
            row("HairMode") = pl13.HairMode
            row("Hair_Color1_R") = pl13.Hair_Color1_R
            row("Hair_Color2_G") = pl13.Hair_Color2_G
            row("Hair_Color3_B") = pl13.Hair_Color3_B
            row("Accessory_Hair_Color1_R") = pl13.Accessory_Hair_Color1_R
            row("Accessory_Hair_Color2_G") = pl13.Accessory_Hair_Color2_G
            row("Accessory_Hair_Color3_B") = pl13.Accessory_Hair_Color3_B
            row("FaceSlot") = pl13.FaceSlot
            row("FaceMode") = pl13.FaceMode
            row("Activation_Hair") = pl13.Activation_Hair
            row("Activation_Face") = pl13.Activation_Face
            row("LinkingHair") = pl13.HasLinkedHair
            row("LinkingFace") = pl13.HasLinkedFace
            row("SkinColor") = pl13.SkinColor
            row("SkinTexture") = pl13.SkinType
            row("Wrinkles") = pl13.Wrinkles
            row("Facial_Build") = pl13.Facial_Build
            row("Jaw_Width_Height") = pl13.Jaw_Width_Height
            row("Jaw_Width_Width") = pl13.Jaw_Width_Width
            row("Cheekbone_Size") = pl13.Cheekbone_Size
            row("Cheek_Size") = pl13.Cheek_Size
            row("Face_Size") = pl13.Face_Size
            row("Face_Position") = pl13.Face_Position
            row("Forehead") = pl13.Forehead
            row("Eyebrow_Shape") = pl13.Eyebrow_Shape
            row("Eyebrow_Thickness") = pl13.Eyebrow_Thickness
            row("Eyebrow_Type") = pl13.Eyebrow_Type
            row("Brows_Angle") = pl13.Brows_Angle
            row("Brows_Height") = pl13.Brows_Height
            row("Eyebrow_Spacing") = pl13.Eyebrow_Spacing
            row("Brow_Lenght") = pl13.Brow_Lenght
            row("Brows_Depth_Forehead") = pl13.Brows_Depth_Forehead
            row("Brows_Darkness") = pl13.Brows_Darkness
            row("Eyebrow_Color1_R") = pl13.Eyebrow_Color1_R
            row("Eyebrow_Color2_G") = pl13.Eyebrow_Color2_G
            row("Eyebrow_Color3_B") = pl13.Eyebrow_Color3_B
            row("Eyes") = pl13.Eyes
            row("Bottom_Eyelid") = pl13.Bottom_Eyelid
            row("Eye_Shape") = pl13.Eye_Shape
            row("Eye_Size_Upper") = pl13.Eye_Size_Upper
            row("Eye_Size_Lower") = pl13.Eye_Size_Lower
            row("Eye_Width") = pl13.Eye_Width
            row("Eye_Position_Height") = pl13.Eye_Position_Height
            row("Eye_Position_Distance") = pl13.Eye_Position_Distance
            row("Inner_Eye_Corner") = pl13.Inner_Eye_Corner
            row("Eye_Corner") = pl13.Eye_Corner
            row("Eyes_Depth") = pl13.Eyes_Depth
            row("Eyes_Pupil_Size") = pl13.Eyes_Pupil_Size
            row("Eyes_Pupil_Position_Vertical") = pl13.Eyes_Pupil_Position_Vert
            row("Eyes_Pupil_Position_Horizontal") = pl13.Eyes_Pupil_Position_Hori
            row("Eyes_Color1") = pl13.EyesColor1
            row("Eyes_Color2") = pl13.EyesColor2
            row("Ear_Shape") = pl13.Ear_Shape_Offset
            row("Ears_Size_Lenght") = pl13.Ears_Size_Lenght
            row("Ears_Size_Width") = pl13.Ears_Size_Width
            row("Nose_Depth_Size1") = pl13.Nose_Depth_Size1
            row("Nose_Depth_Size2") = pl13.Nose_Depth_Size2
            row("Nasal_Bridge_Width_Lenght") = pl13.Nasal_Bridge_Width_Lenght
            row("Nasal_Bridge_Width_Width") = pl13.Nasal_Bridge_Width_Width
            row("Nasal_Bridge") = pl13.Nasal_Bridge
            row("Nose_Angle") = pl13.Nose_Angle
            row("Nostril_Shape_Angle") = pl13.Nostril_Shape_Angle
            row("Nostril_Shape_Thickness") = pl13.Nostril_Shape_Thickness
            row("Nostril_Size") = pl13.Nostril_Size
            row("Mouth_Type") = pl13.Mouth_Type
            row("Mouth_Width") = pl13.Mouth_Width
            row("Mouth_Position") = pl13.Mouth_Position
            row("Mouth_Depth_Lip_Protusion") = pl13.Mouth_Depth_Lip_Protusion
            row("Mouth_Depth") = pl13.Mouth_Depth
            row("Mouth_Upper_Lip_Thickness") = pl13.Mouth_Upper_Lip_Thickness
            row("Mouth_Upper_Lip_Shape") = pl13.Mouth_Upper_Lip_Shape
            row("Mouth_Lower_Lip_Thickness") = pl13.Mouth_Lower_Lip_Thickness
            row("Mouth_Lower_Lip_Shape") = pl13.Mouth_Lower_Lip_Shape
            row("Mouth_Shape") = pl13.Mouth_Shape
            row("Jaw_Lenght") = pl13.Jaw_Lenght
            row("Jaw_Width") = pl13.Jaw_Width
            row("Jaw_Depth") = pl13.Jaw_Depth
            row("Jaw_Neck_Line") = pl13.Jaw_Neck_Line
            row("Beard_Type") = pl13.Beard_Type
            row("Beard_Darkness") = pl13.Beard_Darkness
            row("Beard_Color1_R") = pl13.Beard_Color1_R
            row("Beard_Color2_G") = pl13.Beard_Color2_G
            row("Beard_Color3_B") = pl13.Beard_Color3_B
            row("Height") = pl13.Height
            row("Weight") = pl13.Weight
            row("NeckLength") = pl13.Neck_Lenght
            row("NeckWidth") = pl13.Neck_Size
            row("ShoulderHeight") = pl13.Shoulder_Height
            row("ShoulderWidth") = pl13.Shoulder_Width
            row("Chest") = pl13.Chest_Measurement
            row("Waist") = pl13.Waist_Size
            row("Arm") = pl13.Arm_Size
            row("LegCirc") = pl13.Thigh_Size
            row("Calf") = pl13.Calf_Size
            row("LegLength") = pl13.Leg_Lenght
            row("HeadLength") = pl13.Head_Lenght
            row("HeadWidth") = pl13.Head_Width
            row("HeadDepth") = pl13.Head_Depth
            row("Boots") = pl13.Boot
            row("Gloves") = pl13.Gloves
            row("FBR") = pl13.FriendshipBraceletRight
            row("CFBR") = pl13.FriendshipBraceletRightColour
            row("FBL") = pl13.FriendshipBraceletLeft
            row("CFBL") = pl13.FriendshipBraceletLeftColour
            row("WBR") = pl13.WristbandRight
            row("CWBR") = pl13.WristbandRightColour
            row("WBL") = pl13.WristbandLeft
            row("CWBL") = pl13.WristbandLeftColour
            row("UnderShort") = pl13.Undershorts
            row("ColorUnderShort") = pl13.UndershortsColour
            row("Tape") = pl13.Tape
            row("UniformSocks") = pl13.UniformSocks
            row("UniformSleeves") = pl13.UniformSleeves
            row("Untucked") = pl13.Untucked_shirt
            row("Tight_kit") = pl13.Tight_Kit
            row("Inners") = pl13.Inners
            row("MouvDribble") = pl13.DribblingStyle
            row("CoupFranc") = pl13.FreeKickStyle
            row("TirauBut") = pl13.PenaltyKickStyle
            row("Degagement") = pl13.DropKickStyle
            row("Danseapresbut1") = pl13.GoalCelebration1
            row("Danseapresbut2") = pl13.GoalCelebration2
            ' The national-team, team, other and classic membership columns start at -1, and the
            ' shirt-number columns at a single space, instead of being left null; nothing in this
            ' method sets them further.
            row("SelNat") = -1
            row("Team") = -1
            row("Other") = -1
            row("Classic") = -1
            row("NumeroClub") = " "
            row("NumeroSelNat") = " "
            row("NumeroClassic") = " "
            row("Numero_Other") = " "
            ' The kit-server columns start as empty strings.
            row("FaceKitserver") = ""
            row("HairKitserver") = ""
            row("BootKitserver") = ""

            ' Adding the row inside the loop keeps the table's row order equal to the record order
            ' in the section.
            Main_Form.Table_Players_2014.Rows.Add(row)
        Next

    End Sub

#End Region

#Region "Rosters/Numbers DB"

    ''' <summary>
    ''' Rebuilds Table_Rosters_2013 from the first section of Rosters_DB_dt04_Unz, one row per team
    ''' record. It splits each record into a roster part and a numbers part, stored in
    ''' rosters_OF2013 and numbers_OF2013.
    ''' </summary>
    Public Sub Lire_Rosters_Numbers_DB()
        Main_Form.Table_Rosters_2013.Clear()

        ' Same directory layout as the player buffer: the entry count comes first, then 12-byte
        ' entries from byte 8.
        Dim nbtabintra As Integer = BitConverter.ToUInt32(Rosters_DB_dt04_Unz, 0) 'nb de table intra fichier dans database3
        Dim Arraynodeoffsety(nbtabintra - 1) As Object
        Dim Arraynodesizey(nbtabintra - 1) As Object

        For k As Integer = 0 To nbtabintra - 1
            Arraynodeoffsety(k) = BitConverter.ToUInt32(Rosters_DB_dt04_Unz, 8 + (k * 12))
            Arraynodesizey(k) = BitConverter.ToUInt32(Rosters_DB_dt04_Unz, 12 + (k * 12))
        Next k

        ' Only the first section holds the team records.
        Offset_DB_04_Rosters_Numbers_2013 = Arraynodeoffsety(0)

        Rosters_Numbers_Data_OF2013 = New Byte((Arraynodesizey(0) - 1)) {}
        Buffer.BlockCopy(Rosters_DB_dt04_Unz, Offset_DB_04_Rosters_Numbers_2013, Rosters_Numbers_Data_OF2013, 0, Arraynodesizey(0))

        ' There is one record per team; the count is the section length over
        ' Data_Rosters_Numbers_Lenght_2013, rounded by CInt.
        NB_Teams_Rosters_Numbers_DB_2013 = CInt(Rosters_Numbers_Data_OF2013.Length / Data_Rosters_Numbers_Lenght_2013)

        ' Holds the Table_Teams_2013 row number returned by Find_Index_Team for the current team.
        Dim Index_Couleur As Integer

        For i As Integer = 0 To NB_Teams_Rosters_Numbers_DB_2013 - 1
            ' rosters_numbers_OF2013, rosters_OF2013 and numbers_OF2013 each need a slot for every
            ' team index used in this loop.
            rosters_numbers_OF2013(i) = New Byte((Data_Rosters_Numbers_Lenght_2013 - 1)) {}
            Buffer.BlockCopy(Rosters_Numbers_Data_OF2013, (Data_Rosters_Numbers_Lenght_2013 * i), rosters_numbers_OF2013(i), 0, Data_Rosters_Numbers_Lenght_2013)
            ' rost_numb13 is reused for every record, so IDTeam below reads the record just
            ' assigned.
            rost_numb13.Rosters_NumbersData = rosters_numbers_OF2013(i)

            row = Main_Form.Table_Rosters_2013.NewRow()
            row("Index") = i
            row("ID") = rost_numb13.IDTeam
            ' The roster row is added whether or not a matching team is found.
            Main_Form.Table_Rosters_2013.Rows.Add(row)

            ' An empty result skips the update. Otherwise the string is implicitly converted to
            ' Integer and used as a row index into Table_Teams_2013, so it must be a number within
            ' that table's row range. Find_Index_Team is called a second time to get the value
            ' converted.
            If Find_Index_Team(rost_numb13.IDTeam) = "" Then
            Else
                Index_Couleur = Find_Index_Team(rost_numb13.IDTeam)
                ' Stores the roster's team ID on the matching team row, which links the teams
                ' table to this roster record.
                Main_Form.Table_Teams_2013.Rows(Index_Couleur)("ID_Rosters") = rost_numb13.IDTeam
            End If

            ' Each record is laid out as an ID header, then roster bytes, then number bytes. For
            ' example, with a 4-byte header, a 64-byte roster and a 100-byte record, record 2 has
            ' its roster at byte 4 + 200 = 204 of the section.
            rosters_OF2013(i) = New Byte((Data_Rosters_Lenght_2013 - 1)) {}
            Buffer.BlockCopy(Rosters_Numbers_Data_OF2013, Data_IDTeam_Rosters_Numbers_Lenght_2013 + (Data_Rosters_Numbers_Lenght_2013 * i), rosters_OF2013(i), 0, Data_Rosters_Lenght_2013)

            numbers_OF2013(i) = New Byte((Data_Numbers_Lenght_2013 - 1)) {}
            ' The numbers part starts right after the roster part, so Data_Rosters_Lenght_2013 is
            ' added to the roster offset; in the example above, record 2's numbers start at byte
            ' 268.
            Buffer.BlockCopy(Rosters_Numbers_Data_OF2013, Data_IDTeam_Rosters_Numbers_Lenght_2013 + (Data_Rosters_Lenght_2013) + (Data_Rosters_Numbers_Lenght_2013 * i), numbers_OF2013(i), 0, Data_Numbers_Lenght_2013)

        Next

    End Sub

#End Region

#Region "Callnames DB"

    ''' <summary>
    ''' Rebuilds Table_Callnames_2013 from the second directory section of Callnames_dt03_Unz, so
    ''' that buffer needs at least two directory entries.
    ''' </summary>
    Public Sub Lire_Callnames_DB()
        Main_Form.Table_Callnames_2013.Clear()

        Dim nbtabintra As Integer = BitConverter.ToUInt32(Callnames_dt03_Unz, 0) 'nb de table intra fichier dans database3
        Dim Arraynodeoffsety(nbtabintra - 1) As Object
        Dim Arraynodesizey(nbtabintra - 1) As Object

        For k As Integer = 0 To nbtabintra - 1
            Arraynodeoffsety(k) = BitConverter.ToUInt32(Callnames_dt03_Unz, 8 + (k * 12))
            Arraynodesizey(k) = BitConverter.ToUInt32(Callnames_dt03_Unz, 12 + (k * 12))
        Next k

        ' Index 1 picks the second section; this method does not read the first.
        Offset_Callnames_DB_2013 = Arraynodeoffsety(1)

        Callnames_Data_OF2013 = New Byte((Arraynodesizey(1) - 1)) {}
        Buffer.BlockCopy(Callnames_dt03_Unz, Offset_Callnames_DB_2013, Callnames_Data_OF2013, 0, Arraynodesizey(1))

        ' Unlike the other readers, this count comes from the first four bytes of the section
        ' itself. It is read from the source buffer at the section offset, which gives the same
        ' bytes as 0 to 3 of Callnames_Data_OF2013. The value 4 + count *
        ' Data_Callnames_Lenght_2013 must not exceed the section size.
        NB_Callnames_2013 = BitConverter.ToUInt32(Callnames_dt03_Unz, Offset_Callnames_DB_2013)

        For i As Integer = 0 To NB_Callnames_2013 - 1
            callnames_OF2013(i) = New Byte((Data_Callnames_Lenght_2013 - 1)) {}
            ' Records start after that 4-byte count: record i begins at 4 +
            ' Data_Callnames_Lenght_2013 * i, so with 40-byte records, record 2 starts at byte 84.
            Buffer.BlockCopy(Callnames_Data_OF2013, 4 + (Data_Callnames_Lenght_2013 * i), callnames_OF2013(i), 0, Data_Callnames_Lenght_2013)
            ' Callnames13 is reused for every record, so this assignment must come before ID, Name
            ' and the six slots are read.
            Callnames13.CallnamesData = callnames_OF2013(i)

            row = Main_Form.Table_Callnames_2013.NewRow()
            row("Index") = i
            row("ID") = Callnames13.ID
            row("Callname") = Callnames13.Name
            row("Slot1") = Callnames13.Slot1
            row("Slot2") = Callnames13.Slot2
            row("Slot3") = Callnames13.Slot3
            row("Slot4") = Callnames13.Slot4
            row("Slot5") = Callnames13.Slot5
            row("Slot6") = Callnames13.Slot6

            ' Rows are added in record order, with Index matching the position of each record
            ' after the count.
            Main_Form.Table_Callnames_2013.Rows.Add(row)
        Next

    End Sub

#End Region

End Class
