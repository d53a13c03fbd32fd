' Loads every player slot of an in-memory 2010 save image (src_OF2010) into the TableJoueurs_OF2
' DataTable and shows it in DataGridView11. The method first copies two blocks out of the image:
' the player records and the roster/number block. It then walks the slots in order. Each pass
' copies one 220-byte record into its own array, points the shared pl10 parser at that array, and
' copies its fields into a new row. Team membership and shirt number columns get fixed
' placeholders instead of values from the image. src_OF2010, NB_Max_Players_OF_2010 and a large
' enough players_OF2010 must be ready before the call, and pl10 and row are shared fields reused
' on every pass.
Option Strict Off

Imports PelsaVan.PES2013.Traductions
Imports PelsaVan.PES2013.Functions
Imports PelsaVan.PES2013.Functions.Fonctions
Imports EditFileUtility.Encoding
Imports PelsaVan.ModuleBase
Imports PelsaVan.Parametres_2013
Imports PelsaVan.Parametres_2011
Imports PESLib.Player


Partial Public Class Editeur
    Inherits FormExtended

    ''' <summary>
    ''' Precondition: src_OF2010 must reach at least byte 416 + 220 * NB_Max_Players_OF_2010 and
    ''' byte 1861216, the end of the roster block, or System.Buffer.BlockCopy throws
    ''' ArgumentException before any row is built.
    ''' </summary>
    Private Sub Read_data_players_OF2010()
        ' Progress is reset before the table is cleared so a reload starts the bar from zero; the
        ' bar advances by its own Step value, which this method never sets.
        ToolStripProgressBar1.Minimum = 0
        ToolStripProgressBar1.Value = 0
        ' Clearing first means calling the method again replaces the rows instead of appending a
        ' second copy of every player.
        TableJoueurs_OF2.Clear()
        ' The player records start 416 bytes into the image, so slot i begins at byte 416 + 220 *
        ' i of src_OF2010.
        Offset_OF_Players_2010 = 416 '416
        ' The roster/number block sits at a fixed position. With the 4 and 128 below, the rosters
        ' start at 1795620 and the numbers at 1795748.
        Offset_OF_Rosters_Numbers_2010 = 1795616
        Offset_OF_Rosters_2010 = Offset_OF_Rosters_Numbers_2010 + 4
        Offset_OF_Numbers_2010 = Offset_OF_Rosters_2010 + 128 '128
        ' ReDim allocates a fresh array, so nothing from an earlier load survives. The copy takes
        ' exactly 220 bytes per slot and the whole player area in one call, so later reads work on
        ' this buffer rather than on src_OF2010.
        ReDim Players_Data_OF2010(220 * NB_Max_Players_OF_2010 - 1) : System.Buffer.BlockCopy(src_OF2010, Offset_OF_Players_2010, Players_Data_OF2010, 0, 220 * NB_Max_Players_OF_2010)
        ' The roster/number block is 65600 bytes, copied from 1795616 through byte 1861215 of the
        ' image. This method does not read it again; the roster columns below get placeholders.
        ReDim Rosters_Numbers_Data_OF2010(65600 - 1) : System.Buffer.BlockCopy(src_OF2010, Offset_OF_Rosters_Numbers_2010, Rosters_Numbers_Data_OF2010, 0, 65600)

        ' Slots are read in ascending order, which keeps the row order equal to the slot order and
        ' makes Index equal to the row position after the Clear above.
        For i = 0 To NB_Max_Players_OF_2010 - 1
            ' The same Maximum is reassigned on every pass; the first assignment fixes the range
            ' before the first PerformStep.
            ToolStripProgressBar1.Maximum = NB_Max_Players_OF_2010

            ' Each slot gets its own new 220-byte array with indices 0 to 219, so players_OF2010 must
            ' already have at least NB_Max_Players_OF_2010 entries.
            ReDim players_OF2010(i)(219)
            ' This takes one record, for example slot 2 covers bytes 440 to 659 of
            ' Players_Data_OF2010.
            System.Buffer.BlockCopy(Players_Data_OF2010, 220 * i, players_OF2010(i), 0, 220)

            ' pl10 is a single shared parser that is retargeted each pass, so every property read
            ' below comes from slot i's record. After the loop it still refers to the last slot's
            ' array.
            pl10.playerData = players_OF2010(i)

            ' NewRow gives a detached row with TableJoueurs_OF2's columns. It only becomes part of
            ' the table when Rows.Add runs at the end of the pass.
            row = TableJoueurs_OF2.NewRow()

            ' Index keeps the slot number so a row can be mapped back to its record, for example
            ' row 3 to bytes 1076 to 1295 of src_OF2010 (416 + 220 * 3).
            row("Index") = i

            ' Column keys and property names often differ, for example FaceKitserver takes FirstID
            ' and HairKitserver takes FakeID. A renamed column must keep its pairing, and a key
            ' missing from the table makes the indexer throw ArgumentException.
            row("PlayerID") = pl10.PlayedID
            row("FaceKitserver") = pl10.FirstID
            row("HairKitserver") = pl10.FakeID
            row("PlayerType") = pl10.PlayedType

            'Text/Flag
            row("Nom") = pl10.PlayerName
            row("NomDos") = pl10.ShirtName
            row("Commentaire") = pl10.CallName
            row("ActiveCallname") = pl10.ActiveCallname
            row("EspacementLettre") = pl10.Spacing
            row("Nationalite") = pl10.Nationality
            row("Age") = pl10.Age
            row("PiedFort") = pl10.StrongerFoot
            row("FrequenceBlessure") = pl10.Injury
            row("TypedeProgression") = pl10.GrowthType
            row("Reputation") = pl10.Reputation
            row("Attack_Level") = pl10.Attack_Level
            row("Coteprefere") = pl10.FavouredSide
            row("Positionenregistree") = pl10.Registered
            ' The position columns use short French labels that map one to one onto the English
            ' position properties, for example AV to CF and GB to GK.
            row("AV") = pl10.CF
            row("SA") = pl10.SS
            row("AI") = pl10.WF
            row("MO") = pl10.AMF
            row("ML") = pl10.SMF
            row("MC") = pl10.CMF
            row("AL") = pl10.WB
            row("MdF") = pl10.DMF
            row("AR") = pl10.SB
            row("SAC") = pl10.CB
            row("LAC") = pl10.CWP
            row("GB") = pl10.GK

            'Status
            row("Attaque") = pl10.Attack
            row("Defense") = pl10.Defence
            row("Equilibre") = pl10.BodyBalance
            row("VitesseMaximum") = pl10.TopSpeed
            row("ConditionPhysique") = pl10.Stamina
            row("Acceleration") = pl10.Acceleration
            row("Reaction") = pl10.Response
            row("Agilite") = pl10.Agility
            row("PrDribble") = pl10.DribbleAcc
            row("VtDribble") = pl10.DribbleSpeed
            row("PrPasseCourte") = pl10.ShortPassAcc
            row("VtPasseCourte") = pl10.ShortPassSpeed
            row("PrPasseLongue") = pl10.LongPassAcc
            row("VtPasseLongue") = pl10.LongPassSpeed
            row("PrecisionTir") = pl10.ShootAcc
            row("PuissanceTir") = pl10.ShootPower
            row("TechniqueTir") = pl10.ShootTechnique
            row("PrecisionCF") = pl10.FKAcc
            row("Effet") = pl10.Swerve
            row("Tete") = pl10.Header
            row("Detente") = pl10.Jump
            row("Technique") = pl10.Technique
            row("Agressivite") = pl10.Aggression
            row("Mental") = pl10.Mentality
            row("TechniqueGardien") = pl10.GKSkill
            row("Jeud'equipe") = pl10.TeamWork
            row("Endurance") = pl10.ConditionFitness
            row("PrPiedFaible") = pl10.WeakFootAcc
            row("FrPiedFaible") = pl10.WeakFootFreq
            ' P01 to P21 map straight onto the properties of the same names, one column each.
            row("P01") = pl10.P01
            row("P02") = pl10.P02
            row("P03") = pl10.P03
            row("P04") = pl10.P04
            row("P05") = pl10.P05
            row("P06") = pl10.P06
            row("P07") = pl10.P07
            row("P08") = pl10.P08
            row("P09") = pl10.P09
            row("P10") = pl10.P10
            row("P11") = pl10.P11
            row("P12") = pl10.P12
            row("P13") = pl10.P13
            row("P14") = pl10.P14
            row("P15") = pl10.P15
            row("P16") = pl10.P16
            row("P17") = pl10.P17
            row("P18") = pl10.P18
            row("P19") = pl10.P19
            row("P20") = pl10.P20
            row("P21") = pl10.P21

            'Style
            row("Dribble") = pl10.Dribbling
            row("Garderleballonendribble") = pl10.TacticalDribbling
            row("Placement") = pl10.Positionning
            row("Reflexe") = pl10.Reaction
            row("Leader") = pl10.Playmaking
            row("Passeur") = pl10.Passing
            row("Buteur") = pl10.Scoring
            row("Buteur1contre1") = pl10.Shot1on1
            row("Joueurdepointe") = pl10.PostPlayer
            row("Lignes") = pl10.DFPositionning
            row("Tiraucentre") = pl10.ShootFromDistance
            row("Cote") = pl10.Side
            row("Centre") = pl10.Centre
            row("Penalty") = pl10.Penalties
            row("Passesanscontrole") = pl10.OneTouchPass
            row("Exterieur") = pl10.OutsideOfTheBoot
            row("Marquage") = pl10.Marking
            row("TacleGlisse") = pl10.SlidingTackle
            row("Couverture") = pl10.Covering
            row("Defenseenligne") = pl10.DFControl
            row("Gardiensurpenalty") = pl10.PenaltyStopper
            row("Gardien1contre1") = pl10.Stopper1on1
            row("ToucheLongue") = pl10.LongThrow
            ' S21 comes at the end of the style group and keeps its raw name in both the column
            ' and the property.
            row("S21") = pl10.S21
            'PESEDITOR 2008
            row("CRonaldoDribble") = pl10.CR7
            row("FlipFlapDribble") = pl10.FlipFlap
            row("ChipBall") = pl10.Chip_Ball
            row("SpecialStepOver") = pl10.Special_Step_Over
            row("CruyffTurn") = pl10.Cruyff_Turn
            row("OneFootedRoulette") = pl10.One_Footed_Roulette
            row("ClassicalRoulette") = pl10.Classical_Roulette
            row("SpecialCurling") = pl10.Special_Curling_Shot

            'POES2010 Hair & Face
            row("HairSlot") = pl10.HairSlot
            row("HairMode") = pl10.HairMode
            row("Hair_Color1_R") = pl10.Hair_Color1_R
            row("Hair_Color2_G") = pl10.Hair_Color2_G
            row("Hair_Color3_B") = pl10.Hair_Color3_B
            row("Accessory_Hair_Color1_R") = pl10.Accessory_Hair_Color1_R
            row("Accessory_Hair_Color2_G") = pl10.Accessory_Hair_Color2_G
            row("Accessory_Hair_Color3_B") = pl10.Accessory_Hair_Color3_B

            ' Face values follow the hair values, each slot and mode stored in its own column,
            ' with Activation and ActivationDefault just after.
            row("FaceSlot") = pl10.FaceSlot
            row("FaceMode") = pl10.FaceMode
            row("Activation") = pl10.Activation
            row("BootKitserver") = pl10.ActivationDefault
            row("B_217") = pl10.B_217
            row("LinkingHair") = pl10.HasLinkedHair
            row("LinkingFace") = pl10.HasLinkedFace
            row("SkinColor") = pl10.SkinColor
            row("SkinTexture") = pl10.SkinTexture
            row("Wrinkles") = pl10.Wrinkles
            row("Profile_Jawbone_Shape") = pl10.Profile_Jawbone_Shape
            row("Cheekbone_Size") = pl10.Cheekbone_Size
            row("Profile_Cheek_Shape") = pl10.Profile_Cheek_Shape
            row("Face_Size") = pl10.Face_Size
            row("Face_Position") = pl10.Face_Position
            row("Brows") = pl10.Brows
            row("Brows_Angle") = pl10.Brows_Angle
            row("Brows_Height") = pl10.Brows_Height
            row("Eyebrow_Spacing") = pl10.Eyebrow_Spacing
            row("Eyebrow_Lenght") = pl10.Eyebrow_Lenght
            row("Brows_Depth_Between") = pl10.Brows_Depth_Between
            row("Eyes") = pl10.Eyes
            row("Bottom_Eyelid") = pl10.Bottom_Eyelid
            row("Eyelid_Shape") = pl10.Eyelid_Shape
            row("Eye_Corner_Height") = pl10.Eye_Corner_Height
            row("Eye_Size_Lenght") = pl10.Eye_Size_Lenght
            ' Here the column is Eye_Size_Width but the property is Eyes_Size_Width, and the next
            ' lines pair differently named keys as well, for example Eye_Position_Distance with
            ' Eye_Position_Gap_Between_Eyes.
            row("Eye_Size_Width") = pl10.Eyes_Size_Width
            row("Eye_Position_Height") = pl10.Eye_Position_Height
            row("Eye_Position_Distance") = pl10.Eye_Position_Gap_Between_Eyes
            row("Eyes_Angle") = pl10.Eyes_Angle
            row("Eyes_Depth") = pl10.Eyes_Depth
            row("Pupil_Size") = pl10.Eyes_Pupil_Size
            row("Pupil_Height") = pl10.Eyes_Pupil_Height
            row("Eye_Colour1") = pl10.EyesColor1
            row("Eye_Colour2") = pl10.EyesColor2
            row("Ears_Shape_Vertical") = pl10.Ears_Shape_Vertical
            row("Ears_Shape_Horizontal") = pl10.Ears_Shape_Horizontal
            row("Ears_Size_Lenght") = pl10.Ears_Size_Lenght
            row("Ears_Size_Width") = pl10.Ears_Size_Width
            row("Nose_Depth_Size1") = pl10.Nose_Depth_Size1
            row("Nose_Depth_Size2") = pl10.Nose_Depth_Size2
            row("Nose_Base_Width") = pl10.Nose_Base_Width
            row("Nose_Lenght") = pl10.Nose_Lenght
            row("Nose_Width") = pl10.Nose_Width
            row("Nose_Tip_Angle") = pl10.Nose_Angle
            row("Nostril_Shape_Angle") = pl10.Nostril_Shape_Angle
            row("Nostril_Shape_Thickness") = pl10.Nostril_Shape_Thickness
            row("Nostril_Size") = pl10.Nostril_Size
            row("Mouth_Type") = pl10.Mouth_Type
            row("Mouth_Width") = pl10.Mouth_Width
            row("Mouth_Position") = pl10.Mouth_Position
            row("Mouth_Depth_Lip_Protusion") = pl10.Mouth_Depth_Lip_Protusion
            row("Mouth_Depth") = pl10.Mouth_Depth
            row("Mouth_Upper_Lip_Thickness") = pl10.Mouth_Upper_Lip_Thickness
            row("Mouth_Upper_Lip_Shape") = pl10.Mouth_Upper_Lip_Shape
            row("Mouth_Lower_Lip_Thickness") = pl10.Mouth_Lower_Lip_Thickness
            row("Mouth_Lower_Lip_Shape") = pl10.Mouth_Lower_Lip_Shape
            row("Mouth_Corner_Position") = pl10.Mouth_Corner_Position
            row("Jaw_Lenght") = pl10.Jaw_Lenght
            row("Jaw_Width") = pl10.Jaw_Width
            row("Jaw_Depth") = pl10.Jaw_Depth
            row("Beard") = pl10.Beard_Type
            row("Beard_Darkness") = pl10.Beard_Darkness
            row("Beard_Color1_R") = pl10.Beard_Color1_R
            row("Beard_Color2_G") = pl10.Beard_Color2_G
            row("Beard_Color3_B") = pl10.Beard_Color3_B


            'Physique
            row("Taille") = pl10.Height
            ' The physique columns take English-named body measures, for example LegCirc from
            ' Thigh_Size.
            row("Poids") = pl10.Weight
            row("NeckLength") = pl10.Neck_Lenght
            row("NeckWidth") = pl10.Neck_Size
            row("ShoulderHeight") = pl10.Shoulder_Height
            row("ShoulderWidth") = pl10.Shoulder_Width
            row("Chest") = pl10.Chest_Measurement
            row("Waist") = pl10.Waist_Size
            row("Arm") = pl10.Arm_Size
            row("LegCirc") = pl10.Thigh_Size
            row("Calf") = pl10.Calf_Size
            row("LegLength") = pl10.Leg_Lenght
            row("HeadLength") = pl10.Head_Lenght
            row("HeadWidth") = pl10.Head_Width
            row("HeadDepth") = pl10.Head_Depth

            'kit gant
            row("Boots") = pl10.Boot
            ' Each accessory has its own column, with its colour in a matching column prefixed by
            ' C, for example FBR and CFBR.
            row("Gloves") = pl10.Gloves
            row("FBR") = pl10.FriendshipBraceletRight
            row("CFBR") = pl10.FriendshipBraceletRightColour
            row("FBL") = pl10.FriendshipBraceletLeft
            row("CFBL") = pl10.FriendshipBraceletLeftColour
            row("WBR") = pl10.WristbandRight
            row("CWBR") = pl10.WristbandRightColour
            row("WBL") = pl10.WristbandLeft
            row("CWBL") = pl10.WristbandLeftColour
            row("UnderShort") = pl10.Undershorts
            row("ColorUnderShort") = pl10.UndershortsColour

            row("Tape") = pl10.Tape
            row("UniformSocks") = pl10.UniformSocks
            row("UniformSleeves") = pl10.UniformSleeves
            row("Untucked") = pl10.Untucked_shirt
            row("Tight_kit") = pl10.Tight_Kit
            'actions
            row("MouvDribble") = pl10.DribblingStyle
            row("CoupFranc") = pl10.FreeKickStyle
            row("TirauBut") = pl10.PenaltyKickStyle
            row("Degagement") = pl10.DropKickStyle
            row("Danseapresbut1") = pl10.GoalCelebration1
            row("Danseapresbut2") = pl10.GoalCelebration2


            ' Membership columns are set to -1 for every player rather than read from
            ' Rosters_Numbers_Data_OF2010, so right after this load no row shows a team.
            row("SelNat") = -1
            row("Team") = -1
            row("Other") = -1
            row("Classic") = -1
            ' The number columns get a single space rather than an empty string, as their
            ' placeholder for "no number".
            row("NumeroClub") = " "
            row("NumeroSelNat") = " "
            row("NumeroClassic") = " "
            row("Numero_Other") = " "

            ' Each row is added as soon as it is filled. If the grid is still bound to this table
            ' from an earlier load, every Add, like the Clear at the top, reaches it through that
            ' binding.
            TableJoueurs_OF2.Rows.Add(row)

            ' The bar advances once per slot, so it reaches Maximum after the last slot only if
            ' Step is 1.
            ToolStripProgressBar1.PerformStep()
        Next
        ' The grid is bound only after all rows exist, so on the first load it never shows a
        ' half-filled table.
        DataGridView11.DataSource = TableJoueurs_OF2
    End Sub

End Class
