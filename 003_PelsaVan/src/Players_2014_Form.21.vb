Imports Be.Windows.Forms
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors
Imports System.Drawing
Imports System.Windows.Forms


Partial Public Class Players_2014_Form
    Inherits System.Windows.Forms.Form

#Region "Méthodes PES2012"


    ''' <summary>
    ''' Copies one older-edition player record into row index of Table_Players_2013, overwriting
    ''' every column named below. The row must already exist, since Rows(index) throws
    ''' IndexOutOfRangeException otherwise and nothing is appended. Every column name must exist
    ''' too, or the DataRow indexer throws ArgumentException. Each value is converted to its
    ''' column's DataType on assignment, so a value that cannot be converted also throws. Nothing is
    ''' rolled back: if one assignment fails, earlier columns keep their new values and later ones
    ''' keep their old ones.
    ''' </summary>
    Public Sub LireDataPlayer_2012(ByVal source As Byte(), ByVal index As Integer)
        ' The buffer is handed to pl12 before anything is read, and every value below comes from
        ' pl12, so this assignment must stay first. pl12 holds only the last buffer given to it,
        ' so each call replaces the previous record.
        pl12.playerData = source
        ' The row position is also stored as the row's own Index value. For example, index 42
        ' writes 42 into the Index column of row 42. The two stay equal only while each record is
        ' written at its own position.
        Main_Form.Table_Players_2013.Rows(index)("Index") = index
        Main_Form.Table_Players_2013.Rows(index)("PlayerID") = pl12.PlayedID
        Main_Form.Table_Players_2013.Rows(index)("First_ID") = pl12.FirstID
        Main_Form.Table_Players_2013.Rows(index)("Fake_ID") = pl12.FakeID
        Main_Form.Table_Players_2013.Rows(index)("PlayerType") = pl12.PlayedType
        Main_Form.Table_Players_2013.Rows(index)("Nom") = pl12.PlayerName
        Main_Form.Table_Players_2013.Rows(index)("NomDos") = pl12.ShirtName
        Main_Form.Table_Players_2013.Rows(index)("Commentaire") = pl12.CallName
        Main_Form.Table_Players_2013.Rows(index)("ActiveCallname") = pl12.ActiveCallname
        Main_Form.Table_Players_2013.Rows(index)("EspacementLettre") = pl12.Spacing
        Main_Form.Table_Players_2013.Rows(index)("Nationalite") = pl12.Nationality
        Main_Form.Table_Players_2013.Rows(index)("Age") = pl12.Age
        Main_Form.Table_Players_2013.Rows(index)("PiedFort") = pl12.StrongerFoot
        Main_Form.Table_Players_2013.Rows(index)("FrequenceBlessure") = pl12.Injury
        Main_Form.Table_Players_2013.Rows(index)("TypedeProgression") = pl12.GrowthType
        Main_Form.Table_Players_2013.Rows(index)("Attack_Level") = pl12.Attack_Level
        Main_Form.Table_Players_2013.Rows(index)("Reputation") = pl12.Reputation

        ' Position flags are copied one for one, from GK through LWF, into the matching columns.
        Main_Form.Table_Players_2013.Rows(index)("GK") = pl12.GK
        Main_Form.Table_Players_2013.Rows(index)("RB") = pl12.RB
        Main_Form.Table_Players_2013.Rows(index)("CB") = pl12.CB
        Main_Form.Table_Players_2013.Rows(index)("SW") = pl12.SW
        Main_Form.Table_Players_2013.Rows(index)("LB") = pl12.LB
        Main_Form.Table_Players_2013.Rows(index)("RMF") = pl12.RMF
        Main_Form.Table_Players_2013.Rows(index)("AMF") = pl12.AMF
        Main_Form.Table_Players_2013.Rows(index)("CMF") = pl12.CMF
        Main_Form.Table_Players_2013.Rows(index)("DMF") = pl12.DMF
        Main_Form.Table_Players_2013.Rows(index)("LMF") = pl12.LMF
        Main_Form.Table_Players_2013.Rows(index)("RWF") = pl12.RWF
        Main_Form.Table_Players_2013.Rows(index)("SS") = pl12.SS
        Main_Form.Table_Players_2013.Rows(index)("CF") = pl12.CF
        Main_Form.Table_Players_2013.Rows(index)("LWF") = pl12.LWF
        ' Favoured side and registered position come right after the position flags, followed by
        ' the ability values.
        Main_Form.Table_Players_2013.Rows(index)("Coteprefere") = pl12.FavouredSide
        Main_Form.Table_Players_2013.Rows(index)("Positionenregistree") = pl12.Registered_Position
        Main_Form.Table_Players_2013.Rows(index)("Attaque") = pl12.Attack
        Main_Form.Table_Players_2013.Rows(index)("Defense") = pl12.Defence
        Main_Form.Table_Players_2013.Rows(index)("Equilibre") = pl12.BodyBalance
        Main_Form.Table_Players_2013.Rows(index)("VitesseMaximum") = pl12.TopSpeed
        Main_Form.Table_Players_2013.Rows(index)("ConditionPhysique") = pl12.Stamina
        Main_Form.Table_Players_2013.Rows(index)("Acceleration") = pl12.Defence_Resistance
        Main_Form.Table_Players_2013.Rows(index)("Reaction") = pl12.Response
        Main_Form.Table_Players_2013.Rows(index)("Agilite") = pl12.Agility
        Main_Form.Table_Players_2013.Rows(index)("PrDribble") = pl12.DribbleAcc
        Main_Form.Table_Players_2013.Rows(index)("VtDribble") = pl12.DribbleSpeed
        Main_Form.Table_Players_2013.Rows(index)("PrPasseCourte") = pl12.ShortPassAcc
        Main_Form.Table_Players_2013.Rows(index)("VtPasseCourte") = pl12.ShortPassSpeed
        Main_Form.Table_Players_2013.Rows(index)("PrPasseLongue") = pl12.LongPassAcc
        Main_Form.Table_Players_2013.Rows(index)("VtPasseLongue") = pl12.LongPassSpeed
        Main_Form.Table_Players_2013.Rows(index)("PrecisionTir") = pl12.ShootAcc
        Main_Form.Table_Players_2013.Rows(index)("PuissanceTir") = pl12.ShootPower
        Main_Form.Table_Players_2013.Rows(index)("TechniqueTir") = pl12.ShootTechnique
        Main_Form.Table_Players_2013.Rows(index)("PrecisionCF") = pl12.FKAcc
        Main_Form.Table_Players_2013.Rows(index)("Effet") = pl12.Swerve
        Main_Form.Table_Players_2013.Rows(index)("Tete") = pl12.Header
        Main_Form.Table_Players_2013.Rows(index)("Detente") = pl12.Jump
        Main_Form.Table_Players_2013.Rows(index)("Technique") = pl12.Technique
        Main_Form.Table_Players_2013.Rows(index)("Agressivite") = pl12.Attack_Resistance
        Main_Form.Table_Players_2013.Rows(index)("Mental") = pl12.Mentality
        Main_Form.Table_Players_2013.Rows(index)("TechniqueGardien") = pl12.GKSkill
        Main_Form.Table_Players_2013.Rows(index)("Jeud'equipe") = pl12.TeamWork
        Main_Form.Table_Players_2013.Rows(index)("Endurance") = pl12.ConditionFitness
        Main_Form.Table_Players_2013.Rows(index)("PrPiedFaible") = pl12.WeakFootAcc
        Main_Form.Table_Players_2013.Rows(index)("FrPiedFaible") = pl12.WeakFootFreq
        ' The pairing between source fields and columns is made only by these lines. P01 and S14
        ' keep numbered column names, while P02 to P18 and S01 to S13 land in named columns.
        ' Swapping two lines swaps which flag ends up in which skill column, and nothing checks
        ' this.
        Main_Form.Table_Players_2013.Rows(index)("P01") = pl12.P01
        Main_Form.Table_Players_2013.Rows(index)("Trickster") = pl12.P02
        Main_Form.Table_Players_2013.Rows(index)("Mazing_Run") = pl12.P03
        Main_Form.Table_Players_2013.Rows(index)("Speeding_Bullet") = pl12.P04
        Main_Form.Table_Players_2013.Rows(index)("Incisive_Run") = pl12.P05
        Main_Form.Table_Players_2013.Rows(index)("Long_Ball_Expert") = pl12.P06
        Main_Form.Table_Players_2013.Rows(index)("Early_Cross") = pl12.P07
        Main_Form.Table_Players_2013.Rows(index)("Long_Ranger") = pl12.P08
        Main_Form.Table_Players_2013.Rows(index)("Scissors_Feint") = pl12.P09
        Main_Form.Table_Players_2013.Rows(index)("Flip_Flap") = pl12.P10
        Main_Form.Table_Players_2013.Rows(index)("Marseille_Turn") = pl12.P11
        Main_Form.Table_Players_2013.Rows(index)("Sombrero") = pl12.P12
        Main_Form.Table_Players_2013.Rows(index)("Precise_Touch") = pl12.P13
        Main_Form.Table_Players_2013.Rows(index)("Long_Range_Drive") = pl12.P14
        Main_Form.Table_Players_2013.Rows(index)("Knuckle_Shot") = pl12.P15
        Main_Form.Table_Players_2013.Rows(index)("Acrobatic_Finishing") = pl12.P16
        Main_Form.Table_Players_2013.Rows(index)("First_Time_Shot") = pl12.P17
        Main_Form.Table_Players_2013.Rows(index)("One_Touch_Pass") = pl12.P18
        Main_Form.Table_Players_2013.Rows(index)("Passesanscontrole") = pl12.S01
        Main_Form.Table_Players_2013.Rows(index)("Exterieur") = pl12.S02
        Main_Form.Table_Players_2013.Rows(index)("ToucheLongue") = pl12.S03
        Main_Form.Table_Players_2013.Rows(index)("Weighted_Pass") = pl12.S04
        Main_Form.Table_Players_2013.Rows(index)("Pinpoint_Crossing") = pl12.S05
        Main_Form.Table_Players_2013.Rows(index)("Outside_Curler") = pl12.S06
        Main_Form.Table_Players_2013.Rows(index)("Low_Punt_Trajectory") = pl12.S07
        Main_Form.Table_Players_2013.Rows(index)("Long_Throw") = pl12.S08
        Main_Form.Table_Players_2013.Rows(index)("GK_Long_Throw") = pl12.S09
        Main_Form.Table_Players_2013.Rows(index)("Man_Marking") = pl12.S10
        Main_Form.Table_Players_2013.Rows(index)("Track_Back") = pl12.S11
        Main_Form.Table_Players_2013.Rows(index)("Captaincy") = pl12.S12
        Main_Form.Table_Players_2013.Rows(index)("Super_Sub") = pl12.S13
        Main_Form.Table_Players_2013.Rows(index)("S14") = pl12.S14
        ' The older record has nothing for S15 to S26, so they are always set to False. A
        ' converted player never keeps these skills, whatever the row held before.
        Main_Form.Table_Players_2013.Rows(index)("S15") = False
        Main_Form.Table_Players_2013.Rows(index)("S16") = False
        Main_Form.Table_Players_2013.Rows(index)("S17") = False
        Main_Form.Table_Players_2013.Rows(index)("S18") = False
        Main_Form.Table_Players_2013.Rows(index)("S19") = False
        Main_Form.Table_Players_2013.Rows(index)("S20") = False
        Main_Form.Table_Players_2013.Rows(index)("S21") = False
        Main_Form.Table_Players_2013.Rows(index)("S22") = False
        Main_Form.Table_Players_2013.Rows(index)("S23") = False
        Main_Form.Table_Players_2013.Rows(index)("S24") = False
        Main_Form.Table_Players_2013.Rows(index)("S25") = False
        Main_Form.Table_Players_2013.Rows(index)("S26") = False
        ' Appearance starts here. Hair and face slots and modes are copied before their activation
        ' and linking flags.
        Main_Form.Table_Players_2013.Rows(index)("HairSlot") = pl12.HairSlot
        Main_Form.Table_Players_2013.Rows(index)("HairMode") = pl12.HairMode


        ' Each colour is stored as three separate channel columns, R, G and B. The same pattern
        ' repeats for accessory hair, eyebrows and beard.
        Main_Form.Table_Players_2013.Rows(index)("Hair_Color1_R") = pl12.Hair_Color1_R
        Main_Form.Table_Players_2013.Rows(index)("Hair_Color2_G") = pl12.Hair_Color2_G
        Main_Form.Table_Players_2013.Rows(index)("Hair_Color3_B") = pl12.Hair_Color3_B
        Main_Form.Table_Players_2013.Rows(index)("Accessory_Hair_Color1_R") = pl12.Accessory_Hair_Color1_R
        Main_Form.Table_Players_2013.Rows(index)("Accessory_Hair_Color2_G") = pl12.Accessory_Hair_Color2_G
        Main_Form.Table_Players_2013.Rows(index)("Accessory_Hair_Color3_B") = pl12.Accessory_Hair_Color3_B
        Main_Form.Table_Players_2013.Rows(index)("FaceSlot") = pl12.FaceSlot

        Main_Form.Table_Players_2013.Rows(index)("FaceMode") = pl12.FaceMode


        ' Activation and linking flags are copied as they are. Nothing here checks them against
        ' the slot and mode values set above.
        Main_Form.Table_Players_2013.Rows(index)("Activation_Hair") = pl12.Activation_Hair
        Main_Form.Table_Players_2013.Rows(index)("Activation_Face") = pl12.Activation_Face

        ' The column names LinkingHair and LinkingFace differ from the source names HasLinkedHair
        ' and HasLinkedFace. The pairing holds only through these two lines.
        Main_Form.Table_Players_2013.Rows(index)("LinkingHair") = pl12.HasLinkedHair
        Main_Form.Table_Players_2013.Rows(index)("LinkingFace") = pl12.HasLinkedFace
        Main_Form.Table_Players_2013.Rows(index)("SkinColor") = pl12.SkinColor

        Main_Form.Table_Players_2013.Rows(index)("SkinTexture") = pl12.SkinType
        Main_Form.Table_Players_2013.Rows(index)("Wrinkles") = pl12.Wrinkles
        Main_Form.Table_Players_2013.Rows(index)("Facial_Build") = pl12.Facial_Build
        Main_Form.Table_Players_2013.Rows(index)("Jaw_Width_Height") = pl12.Jaw_Width_Height
        Main_Form.Table_Players_2013.Rows(index)("Jaw_Width_Width") = pl12.Jaw_Width_Width

        Main_Form.Table_Players_2013.Rows(index)("Cheekbone_Size") = pl12.Cheekbone_Size
        Main_Form.Table_Players_2013.Rows(index)("Cheek_Size") = pl12.Cheek_Size


        Main_Form.Table_Players_2013.Rows(index)("Face_Size") = pl12.Face_Size
        Main_Form.Table_Players_2013.Rows(index)("Face_Position") = pl12.Face_Position
        Main_Form.Table_Players_2013.Rows(index)("Forehead") = pl12.Forehead

        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Shape") = pl12.Eyebrow_Shape
        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Thickness") = pl12.Eyebrow_Thickness
        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Type") = pl12.Eyebrow_Type
        Main_Form.Table_Players_2013.Rows(index)("Brows_Angle") = pl12.Brows_Angle
        Main_Form.Table_Players_2013.Rows(index)("Brows_Height") = pl12.Brows_Height
        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Spacing") = pl12.Eyebrow_Spacing
        Main_Form.Table_Players_2013.Rows(index)("Brow_Lenght") = pl12.Brow_Lenght
        Main_Form.Table_Players_2013.Rows(index)("Brows_Depth_Forehead") = pl12.Brows_Depth_Forehead
        Main_Form.Table_Players_2013.Rows(index)("Brows_Darkness") = pl12.Brows_Darkness
        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Color1_R") = pl12.Eyebrow_Color1_R
        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Color2_G") = pl12.Eyebrow_Color2_G
        Main_Form.Table_Players_2013.Rows(index)("Eyebrow_Color3_B") = pl12.Eyebrow_Color3_B


        ' Eye, ear, nose, mouth and jaw measurements follow. Each one goes to the column of the
        ' same or nearly the same name.
        Main_Form.Table_Players_2013.Rows(index)("Eyes") = pl12.Eyes
        Main_Form.Table_Players_2013.Rows(index)("Bottom_Eyelid") = pl12.Bottom_Eyelid


        Main_Form.Table_Players_2013.Rows(index)("Eye_Shape") = pl12.Eye_Shape
        Main_Form.Table_Players_2013.Rows(index)("Eye_Size_Upper") = pl12.Eye_Size_Upper
        Main_Form.Table_Players_2013.Rows(index)("Eye_Size_Lower") = pl12.Eye_Size_Lower
        Main_Form.Table_Players_2013.Rows(index)("Eye_Width") = pl12.Eye_Width
        Main_Form.Table_Players_2013.Rows(index)("Eye_Position_Height") = pl12.Eye_Position_Height

        Main_Form.Table_Players_2013.Rows(index)("Eye_Position_Distance") = pl12.Eye_Position_Distance
        Main_Form.Table_Players_2013.Rows(index)("Inner_Eye_Corner") = pl12.Inner_Eye_Corner
        Main_Form.Table_Players_2013.Rows(index)("Eye_Corner") = pl12.Eye_Corner
        Main_Form.Table_Players_2013.Rows(index)("Eyes_Depth") = pl12.Eyes_Depth


        Main_Form.Table_Players_2013.Rows(index)("Eyes_Pupil_Size") = pl12.Eyes_Pupil_Size
        Main_Form.Table_Players_2013.Rows(index)("Eyes_Pupil_Position_Vertical") = pl12.Eyes_Pupil_Position_Vert
        Main_Form.Table_Players_2013.Rows(index)("Eyes_Pupil_Position_Horizontal") = pl12.Eyes_Pupil_Position_Hori
        Main_Form.Table_Players_2013.Rows(index)("Eyes_Color1") = pl12.EyesColor1
        Main_Form.Table_Players_2013.Rows(index)("Eyes_Color2") = pl12.EyesColor2

        Main_Form.Table_Players_2013.Rows(index)("Ear_Shape") = pl12.Ear_Shape_Offset
        Main_Form.Table_Players_2013.Rows(index)("Ears_Size_Lenght") = pl12.Ears_Size_Lenght
        Main_Form.Table_Players_2013.Rows(index)("Ears_Size_Width") = pl12.Ears_Size_Width

        Main_Form.Table_Players_2013.Rows(index)("Nose_Depth_Size1") = pl12.Nose_Depth_Size1
        Main_Form.Table_Players_2013.Rows(index)("Nose_Depth_Size2") = pl12.Nose_Depth_Size2
        Main_Form.Table_Players_2013.Rows(index)("Nasal_Bridge_Width_Lenght") = pl12.Nasal_Bridge_Width_Lenght
        Main_Form.Table_Players_2013.Rows(index)("Nasal_Bridge_Width_Width") = pl12.Nasal_Bridge_Width_Width
        Main_Form.Table_Players_2013.Rows(index)("Nasal_Bridge") = pl12.Nasal_Bridge
        Main_Form.Table_Players_2013.Rows(index)("Nose_Angle") = pl12.Nose_Angle
        Main_Form.Table_Players_2013.Rows(index)("Nostril_Shape_Angle") = pl12.Nostril_Shape_Angle
        Main_Form.Table_Players_2013.Rows(index)("Nostril_Shape_Thickness") = pl12.Nostril_Shape_Thickness
        Main_Form.Table_Players_2013.Rows(index)("Nostril_Size") = pl12.Nostril_Size

        Main_Form.Table_Players_2013.Rows(index)("Mouth_Type") = pl12.Mouth_Type
        Main_Form.Table_Players_2013.Rows(index)("Mouth_Width") = pl12.Mouth_Width

        Main_Form.Table_Players_2013.Rows(index)("Mouth_Position") = pl12.Mouth_Position
        Main_Form.Table_Players_2013.Rows(index)("Mouth_Depth_Lip_Protusion") = pl12.Mouth_Depth_Lip_Protusion
        Main_Form.Table_Players_2013.Rows(index)("Mouth_Depth") = pl12.Mouth_Depth
        Main_Form.Table_Players_2013.Rows(index)("Mouth_Upper_Lip_Thickness") = pl12.Mouth_Upper_Lip_Thickness
        Main_Form.Table_Players_2013.Rows(index)("Mouth_Upper_Lip_Shape") = pl12.Mouth_Upper_Lip_Shape
        Main_Form.Table_Players_2013.Rows(index)("Mouth_Lower_Lip_Thickness") = pl12.Mouth_Lower_Lip_Thickness
        Main_Form.Table_Players_2013.Rows(index)("Mouth_Lower_Lip_Shape") = pl12.Mouth_Lower_Lip_Shape
        Main_Form.Table_Players_2013.Rows(index)("Mouth_Shape") = pl12.Mouth_Shape

        Main_Form.Table_Players_2013.Rows(index)("Jaw_Lenght") = pl12.Jaw_Lenght
        Main_Form.Table_Players_2013.Rows(index)("Jaw_Width") = pl12.Jaw_Width
        Main_Form.Table_Players_2013.Rows(index)("Jaw_Depth") = pl12.Jaw_Depth
        Main_Form.Table_Players_2013.Rows(index)("Jaw_Neck_Line") = pl12.Jaw_Neck_Line

        Main_Form.Table_Players_2013.Rows(index)("Beard_Type") = pl12.Beard_Type
        Main_Form.Table_Players_2013.Rows(index)("Beard_Darkness") = pl12.Beard_Darkness
        Main_Form.Table_Players_2013.Rows(index)("Beard_Color1_R") = pl12.Beard_Color1_R
        Main_Form.Table_Players_2013.Rows(index)("Beard_Color2_G") = pl12.Beard_Color2_G
        Main_Form.Table_Players_2013.Rows(index)("Beard_Color3_B") = pl12.Beard_Color3_B

        ' The body measurements start with Taille and Poids, which are filled from Height and
        ' Weight. Several body columns use names that differ from their source fields, such as
        ' LegCirc from Thigh_Size and Chest from Chest_Measurement.
        Main_Form.Table_Players_2013.Rows(index)("Taille") = pl12.Height
        Main_Form.Table_Players_2013.Rows(index)("Poids") = pl12.Weight
        Main_Form.Table_Players_2013.Rows(index)("NeckLength") = pl12.Neck_Lenght
        Main_Form.Table_Players_2013.Rows(index)("NeckWidth") = pl12.Neck_Size
        Main_Form.Table_Players_2013.Rows(index)("ShoulderHeight") = pl12.Shoulder_Height
        Main_Form.Table_Players_2013.Rows(index)("ShoulderWidth") = pl12.Shoulder_Width
        Main_Form.Table_Players_2013.Rows(index)("Chest") = pl12.Chest_Measurement
        Main_Form.Table_Players_2013.Rows(index)("Waist") = pl12.Waist_Size


        Main_Form.Table_Players_2013.Rows(index)("Arm") = pl12.Arm_Size
        Main_Form.Table_Players_2013.Rows(index)("LegCirc") = pl12.Thigh_Size
        Main_Form.Table_Players_2013.Rows(index)("Calf") = pl12.Calf_Size
        Main_Form.Table_Players_2013.Rows(index)("LegLength") = pl12.Leg_Lenght
        Main_Form.Table_Players_2013.Rows(index)("HeadLength") = pl12.Head_Lenght
        Main_Form.Table_Players_2013.Rows(index)("HeadWidth") = pl12.Head_Width
        Main_Form.Table_Players_2013.Rows(index)("HeadDepth") = pl12.Head_Depth
        ' The older record gives no boots value, so Boots is always reset to 0. This overwrites
        ' any boots choice already in the row.
        Main_Form.Table_Players_2013.Rows(index)("Boots") = 0
        Main_Form.Table_Players_2013.Rows(index)("Gloves") = pl12.Gloves

        ' Each accessory comes as a pair of item and colour, for the right side and then the left.
        ' Both halves are written, so the colour always comes from the same record as the item.
        Main_Form.Table_Players_2013.Rows(index)("FBR") = pl12.FriendshipBraceletRight
        Main_Form.Table_Players_2013.Rows(index)("CFBR") = pl12.FriendshipBraceletRightColour
        Main_Form.Table_Players_2013.Rows(index)("FBL") = pl12.FriendshipBraceletLeft
        Main_Form.Table_Players_2013.Rows(index)("CFBL") = pl12.FriendshipBraceletLeftColour

        Main_Form.Table_Players_2013.Rows(index)("WBR") = pl12.WristbandRight
        Main_Form.Table_Players_2013.Rows(index)("CWBR") = pl12.WristbandRightColour
        Main_Form.Table_Players_2013.Rows(index)("WBL") = pl12.WristbandLeft
        Main_Form.Table_Players_2013.Rows(index)("CWBL") = pl12.WristbandLeftColour

        Main_Form.Table_Players_2013.Rows(index)("UnderShort") = pl12.Undershorts
        Main_Form.Table_Players_2013.Rows(index)("ColorUnderShort") = pl12.UndershortsColour

        Main_Form.Table_Players_2013.Rows(index)("Tape") = pl12.Tape
        Main_Form.Table_Players_2013.Rows(index)("UniformSocks") = pl12.UniformSocks
        Main_Form.Table_Players_2013.Rows(index)("UniformSleeves") = pl12.UniformSleeves
        Main_Form.Table_Players_2013.Rows(index)("Untucked") = pl12.Untucked_shirt
        Main_Form.Table_Players_2013.Rows(index)("Tight_kit") = pl12.Tight_Kit
        Main_Form.Table_Players_2013.Rows(index)("Inners") = pl12.Inners
        ' Dribbling, kick styles and the two goal celebrations are written last. They are
        ' therefore the first to keep stale values if an earlier assignment throws.
        Main_Form.Table_Players_2013.Rows(index)("MouvDribble") = pl12.DribblingStyle
        Main_Form.Table_Players_2013.Rows(index)("CoupFranc") = pl12.FreeKickStyle
        Main_Form.Table_Players_2013.Rows(index)("TirauBut") = pl12.PenaltyKickStyle
        Main_Form.Table_Players_2013.Rows(index)("Degagement") = pl12.DropKickStyle
        Main_Form.Table_Players_2013.Rows(index)("Danseapresbut1") = pl12.GoalCelebration1
        Main_Form.Table_Players_2013.Rows(index)("Danseapresbut2") = pl12.GoalCelebration2

    End Sub

#End Region
End Class
