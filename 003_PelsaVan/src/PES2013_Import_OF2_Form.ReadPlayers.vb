' Reads the player records and the per-team roster and number blocks out of the loaded option-file
' byte buffer src_OF2013 and turns them into rows of the main form's DataTables.
' Read_data_players_OF2013 joins the standard player region and the edited-player region into one
' contiguous array. It then slices that array into fixed-length records and passes each to the
' shared decoder pl13, whose properties fill one row of Table_Players_2013.
' Lire_Rosters_Numbers_OF2013 cuts fixed-length team blocks the same way, records each team ID,
' and splits every block into a roster slice and a numbers slice. Both methods depend on
' module-level state being set before the call: the source buffer, offsets, counts, record lengths
' and the outer jagged arrays.
Imports System.Windows.Forms
Imports System.Drawing.Imaging
Imports PES2013Lib
Imports System.Data
Imports ComponentFactory.Krypton.Toolkit
Imports PelsaVan.ModuleBase

Partial Public Class PES2013_Import_OF2_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds Table_Players_2013 from the option file, so its row Index values line up with the
    ''' record positions in Players_Data_OF2013.
    ''' </summary>
    Public Sub Read_data_players_OF2013()
        ' Clearing first means a second read replaces the rows rather than appending a duplicate
        ' set.
        Parametres_Generaux.Main_Form.Table_Players_2013.Clear()
        ' The upper bound is one less than the total byte count. With 2 standard players, 1 edited
        ' player and a record length of L, the array holds 3L bytes, indexed 0 to 3L-1.
        ReDim Players_Data_OF2013((NB_Max_Players_OF_2013 + NB_Players_Edited_2013) * Data_Players_Lenght_2013 - 1)
        ' The standard player region fills the start of the combined array, so record k of the
        ' file becomes record k here.
        Buffer.BlockCopy(src_OF2013, Offset_OF_Players_2013, Players_Data_OF2013, 0, NB_Max_Players_OF_2013 * Data_Players_Lenght_2013)
        ' Edited players are placed directly after the standard ones. Edited player i therefore
        ' becomes record NB_Max_Players_OF_2013 + i and is handled by the same loop as the others.
        Buffer.BlockCopy(src_OF2013, Offset_Edited_Players_OF_2013, Players_Data_OF2013, NB_Max_Players_OF_2013 * Data_Players_Lenght_2013, NB_Players_Edited_2013 * Data_Players_Lenght_2013)
        ' The loop counter is the record number. It is written to the Index column so a table row
        ' can be traced back to its byte slice.
        For loops = 0 To NB_Max_Players_OF_2013 + NB_Players_Edited_2013 - 1

            ' Each record gets its own new array. players_OF2013 must already have more than loops
            ' outer elements, or this ReDim fails with an index error.
            ReDim players_OF2013(loops)(Data_Players_Lenght_2013 - 1)
            Buffer.BlockCopy(Players_Data_OF2013, Data_Players_Lenght_2013 * loops, players_OF2013(loops), 0, Data_Players_Lenght_2013)
            ' pl13 decodes whatever buffer it was last given. Every property is read into the row
            ' below before pl13 is pointed at the next record.
            pl13.playerData = players_OF2013(loops)

            ' row is a shared variable and NewRow gives it the table's schema. Each column name
            ' used below must exist in Table_Players_2013, otherwise the assignment throws.
            row = Parametres_Generaux.Main_Form.Table_Players_2013.NewRow
            row.Item("Index") = loops
            row("PlayerID") = pl13.PlayedID
            row("First_ID") = pl13.FirstID
            row("Fake_ID") = pl13.FakeID
            row("PlayerType") = pl13.PlayedType
            row("Japanese_Name") = pl13.Player_Japanese_Name
            row("Nom") = pl13.PlayerName
            row("NomDos") = pl13.ShirtName
            row("Commentaire") = pl13.CallName
            row("ActiveCallname") = pl13.ActiveCallname
            row("EspacementLettre") = pl13.Spacing
            row("Nationalite") = pl13.Nationality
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
            row("Positionenregistree") = pl13.Registered_Position
            row("Attaque") = pl13.Attack
            row("Defense") = pl13.Defence
            row("Equilibre") = pl13.BodyBalance
            row("VitesseMaximum") = pl13.TopSpeed
            row("ConditionPhysique") = pl13.Stamina
            row("Acceleration") = pl13.Defence_Resistance
            row("Reaction") = pl13.Response
            row("Agilite") = pl13.Agility
            row("PrDribble") = pl13.DribbleAcc
            row("VtDribble") = pl13.DribbleSpeed
            row("PrPasseCourte") = pl13.ShortPassAcc
            row("VtPasseCourte") = pl13.ShortPassSpeed
            row("PrPasseLongue") = pl13.LongPassAcc
            row("VtPasseLongue") = pl13.LongPassSpeed
            row("PrecisionTir") = pl13.ShootAcc
            row("PuissanceTir") = pl13.ShootPower
            row("TechniqueTir") = pl13.ShootTechnique
            row("PrecisionCF") = pl13.FKAcc
            row("Effet") = pl13.Swerve
            row("Tete") = pl13.Header
            row("Detente") = pl13.Jump
            row("Technique") = pl13.Technique
            row("Agressivite") = pl13.Attack_Resistance
            row("Mental") = pl13.Mentality
            row("TechniqueGardien") = pl13.GKSkill
            row("Jeud'equipe") = pl13.TeamWork
            row("Endurance") = pl13.ConditionFitness
            row("PrPiedFaible") = pl13.WeakFootAcc
            row("FrPiedFaible") = pl13.WeakFootFreq
            row("P01") = pl13.P01
            row("P02") = pl13.P02
            row("P03") = pl13.P03
            row("P04") = pl13.P04
            row("P05") = pl13.P05
            row("P06") = pl13.P06
            row("P07") = pl13.P07
            row("P08") = pl13.P08
            row("P09") = pl13.P09
            row("P10") = pl13.P10
            row("P11") = pl13.P11
            row("P12") = pl13.P12
            row("P13") = pl13.P13
            row("P14") = pl13.P14
            row("P15") = pl13.P15
            row("P16") = pl13.P16
            row("P17") = pl13.P17
            row("P18") = pl13.P18
            ' The first three special-ability flags go into descriptively named columns, and the
            ' rest keep their S-codes as column names.
            row("Passesanscontrole") = pl13.S01
            row("Exterieur") = pl13.S02
            row("ToucheLongue") = pl13.S03
            row("S04") = pl13.S04
            row("S05") = pl13.S05
            row("S06") = pl13.S06
            row("S07") = pl13.S07
            row("S08") = pl13.S08
            row("S09") = pl13.S09
            row("S10") = pl13.S10
            row("S11") = pl13.S11
            row("S12") = pl13.S12
            row("S13") = pl13.S13
            row("S14") = pl13.S14
            row("S04") = pl13.S04
            row("S05") = pl13.S05
            row("S06") = pl13.S06
            row("S07") = pl13.S07
            row("S08") = pl13.S08
            row("S09") = pl13.S09
            row("S10") = pl13.S10
            row("S11") = pl13.S11
            row("S12") = pl13.S12
            row("S13") = pl13.S13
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
            row("Taille") = pl13.Height
            row("Poids") = pl13.Weight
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
            ' Club, national, classic and other team membership are not taken from the player
            ' record. They start at -1, and the four shirt-number columns start as a single space.
            row("SelNat") = -1
            row("Team") = -1
            row("Other") = -1
            row("Classic") = -1
            row("NumeroClub") = " "
            row("NumeroSelNat") = " "
            row("NumeroClassic") = " "
            row("Numero_Other") = " "
            ' The kitserver columns start empty because the option-file record has no source for
            ' them.
            row("FaceKitserver") = ""
            row("HairKitserver") = ""
            row("BootKitserver") = ""
            ' The row only becomes part of the table here. Skipping this Add would leave the
            ' decoded values unused.
            Parametres_Generaux.Main_Form.Table_Players_2013.Rows.Add(row)

        Next

        ' Logged once, after every record has been added.
        Parametres_Generaux.MyLog.Write("Read Players from OF", cLog.LEVEL._NORMAL)

    End Sub

    ''' <summary>
    ''' Splits the team region into one block per team. Each block gets a row in Table_Rosters_2013
    ''' and fills the roster and number arrays at the same team index. This method does not clear
    ''' Table_Rosters_2013, so each call adds another full set of rows.
    ''' </summary>
    Public Sub Lire_Rosters_Numbers_OF2013()

        ' The buffer holds NB_Max_Teams_OF_2013 blocks of Data_Rosters_Numbers_Lenght_2013 bytes
        ' each, copied from Offset_OF_Rosters_Numbers_2013.
        ReDim Rosters_Numbers_Data_OF2013(NB_Max_Teams_OF_2013 * Data_Rosters_Numbers_Lenght_2013 - 1)
        Buffer.BlockCopy(src_OF2013, Offset_OF_Rosters_Numbers_2013, Rosters_Numbers_Data_OF2013, 0, NB_Max_Teams_OF_2013 * Data_Rosters_Numbers_Lenght_2013)

        For loops = 0 To NB_Max_Teams_OF_2013 - 1
            ' Each team block is copied into its own array, so rost_numb13 decodes only that
            ' team's bytes.
            ReDim rosters_numbers_OF2013(loops)(Data_Rosters_Numbers_Lenght_2013 - 1)
            Buffer.BlockCopy(Rosters_Numbers_Data_OF2013, Data_Rosters_Numbers_Lenght_2013 * loops, rosters_numbers_OF2013(loops), 0, Data_Rosters_Numbers_Lenght_2013)
            rost_numb13.Rosters_NumbersData = rosters_numbers_OF2013(loops)

            row = Parametres_Generaux.Main_Form.Table_Rosters_2013.NewRow
            row.Item("Index") = loops
            row.Item("ID") = rost_numb13.IDTeam
            Parametres_Generaux.Main_Form.Table_Rosters_2013.Rows.Add(row)
            ' An empty result from Find_Index_Team_2013 means the team ID has no row in
            ' Table_Teams_2013, so that team is left unlinked.
            If Find_Index_Team_2013(rost_numb13.IDTeam) = "" Then
            Else
                ' The returned string is used as a row position in Table_Teams_2013, so CInt
                ' throws if the string is not numeric.
                Dim i As Integer = CInt(Find_Index_Team_2013(rost_numb13.IDTeam))
                ' The team row gets the roster block's team ID in ID_Rosters, which marks that a
                ' roster block exists for that team.
                Parametres_Generaux.Main_Form.Table_Teams_2013.Rows(i).Item("ID_Rosters") = rost_numb13.IDTeam
            End If

            ReDim rosters_OF2013(loops)(Data_Rosters_Lenght_2013 - 1)
            ' Each block starts with a team-ID header of Data_IDTeam_Rosters_Numbers_Lenght_2013
            ' bytes, followed by the roster bytes. With block length B and header H, team k's
            ' roster starts at k*B + H.
            Buffer.BlockCopy(Rosters_Numbers_Data_OF2013, Data_IDTeam_Rosters_Numbers_Lenght_2013 + Data_Rosters_Numbers_Lenght_2013 * loops, rosters_OF2013(loops), 0, Data_Rosters_Lenght_2013)

            ReDim numbers_OF2013(loops)(Data_Numbers_Lenght_2013 - 1)
            ' The numbers follow the roster, at k*B + H + Data_Rosters_Lenght_2013. Header, roster
            ' and numbers together must fit inside B. If they do not, the last team's copy runs
            ' past the buffer and BlockCopy throws.
            Buffer.BlockCopy(Rosters_Numbers_Data_OF2013, Data_IDTeam_Rosters_Numbers_Lenght_2013 + Data_Rosters_Lenght_2013 + Data_Rosters_Numbers_Lenght_2013 * loops, numbers_OF2013(loops), 0, Data_Numbers_Lenght_2013)

        Next
        ' Logged once, after all team blocks have been split.
        Parametres_Generaux.MyLog.Write("Read Rosters ans Numbers from OF", cLog.LEVEL._NORMAL)

    End Sub

End Class
