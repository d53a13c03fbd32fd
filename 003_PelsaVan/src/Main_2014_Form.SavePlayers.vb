' Writes the 2013 player table back into the unpacked database image. Each DataTable row is pushed
' through the pl13 accessor onto its matching per-player byte record. The records are then packed
' end to end into one flat buffer, and that buffer is spliced into the database bytes at a fixed
' offset. Table_Players_2013, players_OF2013, Players_Data_OF2013 and Players_DB_dt04_Unz are
' form-level state shared with the rest of the partial class. The table and the per-player arrays
' must therefore be loaded and index-aligned before Save_Players_DB runs. Nothing reaches the
' database image until the loop has finished every row.
Partial Public Class Main_2014_Form
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' Row i of Table_Players_2013 is paired with players_OF2013(i) purely by index, so the table
    ''' must not have more rows than players_OF2013 has entries, or the lookup throws
    ''' IndexOutOfRangeException. Each Item value arrives as Object and is assigned to a property.
    ''' Where a property is typed, a DBNull or unconvertible cell throws on assignment. Because the
    ''' final splice runs only after the loop, such a failure leaves Players_DB_dt04_Unz untouched,
    ''' while the rows before it are already packed into Players_Data_OF2013.
    ''' </summary>
    Private Sub Save_Players_DB()
        ' With an empty table, Rows.Count - 1 is -1 and the loop body never runs; the splice after
        ' the loop still copies Players_Data_OF2013 as it already stands.
        For i As Integer = 0 To Table_Players_2013.Rows.Count - 1
            ' pl13 is one accessor reused for every row, so it is pointed at this row's record
            ' before any property is set, so that the assignments below apply to this player
            ' rather than to the previous row's record.
            pl13.playerData = players_OF2013(i)

            ' The PlayerID cell is written into the record like any other field, so editing it
            ' changes the stored ID, not which record the row maps to; that mapping is always the
            ' row index i.
            pl13.PlayedID = Table_Players_2013.Rows(i).Item("PlayerID")
            ' Every lookup is by column name, so a column missing from Table_Players_2013 throws
            ' ArgumentException on the first row instead of being skipped; all columns named below
            ' must exist in the table.
            pl13.Player_Japanese_Name = Table_Players_2013.Rows(i).Item("Japanese_Name")
            pl13.PlayerName = Table_Players_2013.Rows(i).Item("Nom")
            pl13.ShirtName = Table_Players_2013.Rows(i).Item("NomDos")
            pl13.CallName = Table_Players_2013.Rows(i).Item("Commentaire")
            pl13.Spacing = Table_Players_2013.Rows(i).Item("EspacementLettre")
            pl13.Nationality = Table_Players_2013.Rows(i).Item("Nationalite")
            pl13.Age = Table_Players_2013.Rows(i).Item("Age")
            pl13.Height = Table_Players_2013.Rows(i).Item("Taille")
            pl13.Weight = Table_Players_2013.Rows(i).Item("Poids")
            pl13.StrongerFoot = Table_Players_2013.Rows(i).Item("PiedFort")
            pl13.Injury = Table_Players_2013.Rows(i).Item("FrequenceBlessure")
            pl13.GrowthType = Table_Players_2013.Rows(i).Item("TypedeProgression")
            pl13.Reputation = Table_Players_2013.Rows(i).Item("Reputation")
            pl13.DribblingStyle = Table_Players_2013.Rows(i).Item("MouvDribble")
            pl13.FreeKickStyle = Table_Players_2013.Rows(i).Item("CoupFranc")
            pl13.PenaltyKickStyle = Table_Players_2013.Rows(i).Item("TirauBut")
            pl13.DropKickStyle = Table_Players_2013.Rows(i).Item("Degagement")
            pl13.GoalCelebration1 = Table_Players_2013.Rows(i).Item("Danseapresbut1")
            pl13.GoalCelebration2 = Table_Players_2013.Rows(i).Item("Danseapresbut2")
            pl13.FavouredSide = Table_Players_2013.Rows(i).Item("Coteprefere")
            pl13.Registered_Position = Table_Players_2013.Rows(i).Item("Positionenregistree")
            pl13.CF = Table_Players_2013.Rows(i).Item("CF")
            pl13.SS = Table_Players_2013.Rows(i).Item("SS")
            pl13.LWF = Table_Players_2013.Rows(i).Item("LWF")
            pl13.RWF = Table_Players_2013.Rows(i).Item("RWF")
            pl13.AMF = Table_Players_2013.Rows(i).Item("AMF")
            pl13.LMF = Table_Players_2013.Rows(i).Item("LMF")
            pl13.RMF = Table_Players_2013.Rows(i).Item("RMF")
            pl13.CMF = Table_Players_2013.Rows(i).Item("CMF")
            pl13.DMF = Table_Players_2013.Rows(i).Item("DMF")
            pl13.RB = Table_Players_2013.Rows(i).Item("RB")
            pl13.LB = Table_Players_2013.Rows(i).Item("LB")
            pl13.CB = Table_Players_2013.Rows(i).Item("CB")
            pl13.SW = Table_Players_2013.Rows(i).Item("SW")
            pl13.GK = Table_Players_2013.Rows(i).Item("GK")
            ' The ability columns carry French names; the pairing of each column to its property
            ' is fixed only by these lines, not by any naming rule.
            pl13.Attack = Table_Players_2013.Rows(i).Item("Attaque")
            pl13.Defence = Table_Players_2013.Rows(i).Item("Defense")
            pl13.BodyBalance = Table_Players_2013.Rows(i).Item("Equilibre")
            pl13.TopSpeed = Table_Players_2013.Rows(i).Item("VitesseMaximum")
            pl13.Stamina = Table_Players_2013.Rows(i).Item("ConditionPhysique")
            ' Defence_Resistance is filled from the Acceleration column, and Attack_Resistance
            ' further down from Agressivite; a rename on either side must keep the same column
            ' feeding the same property.
            pl13.Defence_Resistance = Table_Players_2013.Rows(i).Item("Acceleration")
            pl13.Response = Table_Players_2013.Rows(i).Item("Reaction")
            pl13.Agility = Table_Players_2013.Rows(i).Item("Agilite")
            pl13.DribbleAcc = Table_Players_2013.Rows(i).Item("PrDribble")
            pl13.DribbleSpeed = Table_Players_2013.Rows(i).Item("VtDribble")
            pl13.ShortPassAcc = Table_Players_2013.Rows(i).Item("PrPasseCourte")
            pl13.ShortPassSpeed = Table_Players_2013.Rows(i).Item("VtPasseCourte")
            pl13.LongPassAcc = Table_Players_2013.Rows(i).Item("PrPasseLongue")
            pl13.LongPassSpeed = Table_Players_2013.Rows(i).Item("VtPasseLongue")
            pl13.ShootAcc = Table_Players_2013.Rows(i).Item("PrecisionTir")
            pl13.ShootPower = Table_Players_2013.Rows(i).Item("PuissanceTir")
            pl13.ShootTechnique = Table_Players_2013.Rows(i).Item("TechniqueTir")
            pl13.FKAcc = Table_Players_2013.Rows(i).Item("PrecisionCF")
            pl13.Swerve = Table_Players_2013.Rows(i).Item("Effet")
            pl13.Header = Table_Players_2013.Rows(i).Item("Tete")
            pl13.Jump = Table_Players_2013.Rows(i).Item("Detente")
            pl13.Technique = Table_Players_2013.Rows(i).Item("Technique")
            pl13.Attack_Resistance = Table_Players_2013.Rows(i).Item("Agressivite")
            pl13.Mentality = Table_Players_2013.Rows(i).Item("Mental")
            pl13.GKSkill = Table_Players_2013.Rows(i).Item("TechniqueGardien")
            pl13.TeamWork = Table_Players_2013.Rows(i).Item("Jeud'equipe")
            pl13.ConditionFitness = Table_Players_2013.Rows(i).Item("Endurance")
            pl13.WeakFootAcc = Table_Players_2013.Rows(i).Item("PrPiedFaible")
            pl13.WeakFootFreq = Table_Players_2013.Rows(i).Item("FrPiedFaible")
            ' P01 to P18 and S04 to S26 read columns of the same name, while S01 to S03 read
            ' descriptively named columns; all are assigned for every row, so the table must carry
            ' each of them.
            pl13.P01 = Table_Players_2013.Rows(i).Item("P01")
            pl13.P02 = Table_Players_2013.Rows(i).Item("P02")
            pl13.P03 = Table_Players_2013.Rows(i).Item("P03")
            pl13.P04 = Table_Players_2013.Rows(i).Item("P04")
            pl13.P05 = Table_Players_2013.Rows(i).Item("P05")
            pl13.P06 = Table_Players_2013.Rows(i).Item("P06")
            pl13.P07 = Table_Players_2013.Rows(i).Item("P07")
            pl13.P08 = Table_Players_2013.Rows(i).Item("P08")
            pl13.P09 = Table_Players_2013.Rows(i).Item("P09")
            pl13.P10 = Table_Players_2013.Rows(i).Item("P10")
            pl13.P11 = Table_Players_2013.Rows(i).Item("P11")
            pl13.P12 = Table_Players_2013.Rows(i).Item("P12")
            pl13.P13 = Table_Players_2013.Rows(i).Item("P13")
            pl13.P14 = Table_Players_2013.Rows(i).Item("P14")
            pl13.P15 = Table_Players_2013.Rows(i).Item("P15")
            pl13.P16 = Table_Players_2013.Rows(i).Item("P16")
            pl13.P17 = Table_Players_2013.Rows(i).Item("P17")
            pl13.P18 = Table_Players_2013.Rows(i).Item("P18")
            pl13.S01 = Table_Players_2013.Rows(i).Item("Passesanscontrole")
            pl13.S02 = Table_Players_2013.Rows(i).Item("Exterieur")
            pl13.S03 = Table_Players_2013.Rows(i).Item("ToucheLongue")
            pl13.S04 = Table_Players_2013.Rows(i).Item("S04")
            pl13.S05 = Table_Players_2013.Rows(i).Item("S05")
            pl13.S06 = Table_Players_2013.Rows(i).Item("S06")
            pl13.S07 = Table_Players_2013.Rows(i).Item("S07")
            pl13.S08 = Table_Players_2013.Rows(i).Item("S08")
            pl13.S09 = Table_Players_2013.Rows(i).Item("S09")
            pl13.S10 = Table_Players_2013.Rows(i).Item("S10")
            pl13.S11 = Table_Players_2013.Rows(i).Item("S11")
            pl13.S12 = Table_Players_2013.Rows(i).Item("S12")
            pl13.S13 = Table_Players_2013.Rows(i).Item("S13")
            pl13.S14 = Table_Players_2013.Rows(i).Item("S14")
            pl13.S15 = Table_Players_2013.Rows(i).Item("S15")
            pl13.S16 = Table_Players_2013.Rows(i).Item("S16")
            pl13.S17 = Table_Players_2013.Rows(i).Item("S17")
            pl13.S18 = Table_Players_2013.Rows(i).Item("S18")
            pl13.S19 = Table_Players_2013.Rows(i).Item("S19")
            pl13.S20 = Table_Players_2013.Rows(i).Item("S20")
            pl13.S21 = Table_Players_2013.Rows(i).Item("S21")
            pl13.S22 = Table_Players_2013.Rows(i).Item("S22")
            pl13.S23 = Table_Players_2013.Rows(i).Item("S23")
            pl13.S24 = Table_Players_2013.Rows(i).Item("S24")
            pl13.S25 = Table_Players_2013.Rows(i).Item("S25")
            pl13.S26 = Table_Players_2013.Rows(i).Item("S26")
            ' Attack_Level closes the ability block and reads a column of the same name.
            pl13.Attack_Level = Table_Players_2013.Rows(i).Item("Attack_Level")

            ' Appearance data starts here: slot, mode and link values for face and hair, then
            ' colour triplets split into separate _R, _G and _B properties, each fed from its own
            ' column.
            pl13.HairSlot = Table_Players_2013.Rows(i).Item("Hairslot")
            pl13.FaceSlot = Table_Players_2013.Rows(i).Item("FaceSlot")
            pl13.FaceMode = Table_Players_2013.Rows(i).Item("FaceMode")
            pl13.HairMode = Table_Players_2013.Rows(i).Item("HairMode")
            pl13.HasLinkedFace = Table_Players_2013.Rows(i).Item("LinkingFace")
            pl13.HasLinkedHair = Table_Players_2013.Rows(i).Item("LinkingHair")
            pl13.Hair_Color1_R = Table_Players_2013.Rows(i).Item("Hair_Color1_R")
            pl13.Hair_Color2_G = Table_Players_2013.Rows(i).Item("Hair_Color2_G")
            pl13.Hair_Color3_B = Table_Players_2013.Rows(i).Item("Hair_Color3_B")

            pl13.Accessory_Hair_Color1_R = Table_Players_2013.Rows(i).Item("Accessory_Hair_Color1_R")
            pl13.Accessory_Hair_Color2_G = Table_Players_2013.Rows(i).Item("Accessory_Hair_Color2_G")
            pl13.Accessory_Hair_Color3_B = Table_Players_2013.Rows(i).Item("Accessory_Hair_Color3_B")

            ' SkinType is filled from the SkinTexture column, not from a column named after the
            ' property.
            pl13.SkinColor = Table_Players_2013.Rows(i).Item("SkinColor")
            pl13.SkinType = Table_Players_2013.Rows(i).Item("SkinTexture")
            pl13.Wrinkles = Table_Players_2013.Rows(i).Item("Wrinkles")

            pl13.Facial_Build = Table_Players_2013.Rows(i).Item("Facial_Build")
            pl13.Jaw_Width_Height = Table_Players_2013.Rows(i).Item("Jaw_Width_Height")
            pl13.Jaw_Width_Width = Table_Players_2013.Rows(i).Item("Jaw_Width_Width")
            pl13.Cheekbone_Size = Table_Players_2013.Rows(i).Item("Cheekbone_Size")
            pl13.Cheek_Size = Table_Players_2013.Rows(i).Item("Cheek_Size")
            pl13.Face_Size = Table_Players_2013.Rows(i).Item("Face_Size")
            pl13.Face_Position = Table_Players_2013.Rows(i).Item("Face_Position")

            pl13.Forehead = Table_Players_2013.Rows(i).Item("Forehead")
            pl13.Eyebrow_Shape = Table_Players_2013.Rows(i).Item("Eyebrow_Shape")
            pl13.Eyebrow_Thickness = Table_Players_2013.Rows(i).Item("Eyebrow_Thickness")
            pl13.Eyebrow_Type = Table_Players_2013.Rows(i).Item("Eyebrow_Type")
            pl13.Brows_Angle = Table_Players_2013.Rows(i).Item("Brows_Angle")
            pl13.Brows_Height = Table_Players_2013.Rows(i).Item("Brows_Height")
            pl13.Eyebrow_Spacing = Table_Players_2013.Rows(i).Item("Eyebrow_Spacing")
            pl13.Brow_Lenght = Table_Players_2013.Rows(i).Item("Brow_Lenght")
            pl13.Brows_Depth_Forehead = Table_Players_2013.Rows(i).Item("Brows_Depth_Forehead")
            pl13.Brows_Darkness = Table_Players_2013.Rows(i).Item("Brows_Darkness")
            pl13.Eyebrow_Color1_R = Table_Players_2013.Rows(i).Item("Eyebrow_Color1_R")
            pl13.Eyebrow_Color2_G = Table_Players_2013.Rows(i).Item("Eyebrow_Color2_G")
            pl13.Eyebrow_Color3_B = Table_Players_2013.Rows(i).Item("Eyebrow_Color3_B")

            pl13.Eyes = Table_Players_2013.Rows(i).Item("Eyes")
            pl13.Bottom_Eyelid = Table_Players_2013.Rows(i).Item("Bottom_Eyelid")
            pl13.Eye_Shape = Table_Players_2013.Rows(i).Item("Eye_Shape")
            pl13.Eye_Size_Upper = Table_Players_2013.Rows(i).Item("Eye_Size_Upper")
            pl13.Eye_Size_Lower = Table_Players_2013.Rows(i).Item("Eye_Size_Lower")
            pl13.Eye_Width = Table_Players_2013.Rows(i).Item("Eye_Width")
            pl13.Eye_Position_Height = Table_Players_2013.Rows(i).Item("Eye_Position_Height")
            pl13.Eye_Position_Distance = Table_Players_2013.Rows(i).Item("Eye_Position_Distance")
            pl13.Inner_Eye_Corner = Table_Players_2013.Rows(i).Item("Inner_Eye_Corner")
            pl13.Eye_Corner = Table_Players_2013.Rows(i).Item("Eye_Corner")
            pl13.Eyes_Depth = Table_Players_2013.Rows(i).Item("Eyes_Depth")
            pl13.Eyes_Pupil_Size = Table_Players_2013.Rows(i).Item("Eyes_Pupil_Size")
            pl13.Eyes_Pupil_Position_Vert = Table_Players_2013.Rows(i).Item("Eyes_Pupil_Position_Vertical")
            pl13.Eyes_Pupil_Position_Hori = Table_Players_2013.Rows(i).Item("Eyes_Pupil_Position_Horizontal")
            ' Eye colour comes from two columns, Eyes_Color1 and Eyes_Color2, instead of the R/G/B
            ' triplet used for hair, eyebrow and beard colour.
            pl13.EyesColor1 = Table_Players_2013.Rows(i).Item("Eyes_Color1")
            pl13.EyesColor2 = Table_Players_2013.Rows(i).Item("Eyes_Color2")
            ' Ear_Shape_Offset reads the Ear_Shape column.
            pl13.Ear_Shape_Offset = Table_Players_2013.Rows(i).Item("Ear_Shape")
            pl13.Ears_Size_Lenght = Table_Players_2013.Rows(i).Item("Ears_Size_Lenght")
            pl13.Ears_Size_Width = Table_Players_2013.Rows(i).Item("Ears_Size_Width")

            pl13.Nose_Depth_Size1 = Table_Players_2013.Rows(i).Item("Nose_Depth_Size1")
            pl13.Nose_Depth_Size2 = Table_Players_2013.Rows(i).Item("Nose_Depth_Size2")
            pl13.Nasal_Bridge_Width_Lenght = Table_Players_2013.Rows(i).Item("Nasal_Bridge_Width_Lenght")
            pl13.Nasal_Bridge_Width_Width = Table_Players_2013.Rows(i).Item("Nasal_Bridge_Width_Width")
            pl13.Nasal_Bridge = Table_Players_2013.Rows(i).Item("Nasal_Bridge")
            pl13.Nose_Angle = Table_Players_2013.Rows(i).Item("Nose_Angle")
            pl13.Nostril_Shape_Angle = Table_Players_2013.Rows(i).Item("Nostril_Shape_Angle")
            pl13.Nostril_Shape_Thickness = Table_Players_2013.Rows(i).Item("Nostril_Shape_Thickness")
            pl13.Nostril_Size = Table_Players_2013.Rows(i).Item("Nostril_Size")
            pl13.Mouth_Type = Table_Players_2013.Rows(i).Item("Mouth_Type")
            pl13.Mouth_Width = Table_Players_2013.Rows(i).Item("Mouth_Width")
            pl13.Mouth_Position = Table_Players_2013.Rows(i).Item("Mouth_Position")
            pl13.Mouth_Depth_Lip_Protusion = Table_Players_2013.Rows(i).Item("Mouth_Depth_Lip_Protusion")
            pl13.Mouth_Depth = Table_Players_2013.Rows(i).Item("Mouth_Depth")
            pl13.Mouth_Upper_Lip_Thickness = Table_Players_2013.Rows(i).Item("Mouth_Upper_Lip_Thickness")
            pl13.Mouth_Upper_Lip_Shape = Table_Players_2013.Rows(i).Item("Mouth_Upper_Lip_Shape")
            pl13.Mouth_Lower_Lip_Thickness = Table_Players_2013.Rows(i).Item("Mouth_Lower_Lip_Thickness")
            pl13.Mouth_Lower_Lip_Shape = Table_Players_2013.Rows(i).Item("Mouth_Lower_Lip_Shape")
            pl13.Mouth_Shape = Table_Players_2013.Rows(i).Item("Mouth_Shape")
            pl13.Jaw_Lenght = Table_Players_2013.Rows(i).Item("Jaw_Lenght")
            pl13.Jaw_Width = Table_Players_2013.Rows(i).Item("Jaw_Width")
            pl13.Jaw_Depth = Table_Players_2013.Rows(i).Item("Jaw_Depth")
            pl13.Jaw_Neck_Line = Table_Players_2013.Rows(i).Item("Jaw_Neck_Line")
            pl13.Beard_Darkness = Table_Players_2013.Rows(i).Item("Beard_Darkness")
            pl13.Beard_Type = Table_Players_2013.Rows(i).Item("Beard_Type")
            pl13.Beard_Color1_R = Table_Players_2013.Rows(i).Item("Beard_Color1_R")
            pl13.Beard_Color2_G = Table_Players_2013.Rows(i).Item("Beard_Color2_G")
            pl13.Beard_Color3_B = Table_Players_2013.Rows(i).Item("Beard_Color3_B")
            ' Accessories use abbreviated column names (FBR, CFBR, FBL, CFBL, WBR, CWBR, WBL,
            ' CWBL), each item paired with a separate colour column.
            pl13.FriendshipBraceletRight = Table_Players_2013.Rows(i).Item("FBR")
            pl13.FriendshipBraceletRightColour = Table_Players_2013.Rows(i).Item("CFBR")
            pl13.FriendshipBraceletLeft = Table_Players_2013.Rows(i).Item("FBL")
            pl13.FriendshipBraceletLeftColour = Table_Players_2013.Rows(i).Item("CFBL")
            pl13.WristbandRight = Table_Players_2013.Rows(i).Item("WBR")
            pl13.WristbandRightColour = Table_Players_2013.Rows(i).Item("CWBR")
            pl13.WristbandLeft = Table_Players_2013.Rows(i).Item("WBL")
            pl13.WristbandLeftColour = Table_Players_2013.Rows(i).Item("CWBL")
            ' Kit options follow, each from a single column: undershorts with their colour, then
            ' tape, socks, sleeves, untucked shirt, boots, gloves, tight kit and inners.
            pl13.Undershorts = Table_Players_2013.Rows(i).Item("UnderShort")
            pl13.UndershortsColour = Table_Players_2013.Rows(i).Item("ColorUnderShort")
            pl13.Tape = Table_Players_2013.Rows(i).Item("Tape")
            pl13.UniformSocks = Table_Players_2013.Rows(i).Item("UniformSocks")
            pl13.UniformSleeves = Table_Players_2013.Rows(i).Item("UniformSleeves")
            pl13.Untucked_shirt = Table_Players_2013.Rows(i).Item("Untucked")
            pl13.Boot = Table_Players_2013.Rows(i).Item("Boots")
            pl13.Gloves = Table_Players_2013.Rows(i).Item("Gloves")
            pl13.Tight_Kit = Table_Players_2013.Rows(i).Item("Tight_kit")
            pl13.Inners = Table_Players_2013.Rows(i).Item("Inners")
            ' Body-shape properties read differently worded columns, for example Neck_Size from
            ' NeckWidth, Chest_Measurement from Chest and Thigh_Size from LegCirc.
            pl13.Neck_Lenght = Table_Players_2013.Rows(i).Item("NeckLength")
            pl13.Neck_Size = Table_Players_2013.Rows(i).Item("NeckWidth")
            pl13.Shoulder_Height = Table_Players_2013.Rows(i).Item("ShoulderHeight")
            pl13.Shoulder_Width = Table_Players_2013.Rows(i).Item("ShoulderWidth")
            pl13.Chest_Measurement = Table_Players_2013.Rows(i).Item("Chest")
            pl13.Waist_Size = Table_Players_2013.Rows(i).Item("Waist")
            pl13.Arm_Size = Table_Players_2013.Rows(i).Item("Arm")
            pl13.Thigh_Size = Table_Players_2013.Rows(i).Item("LegCirc")
            pl13.Calf_Size = Table_Players_2013.Rows(i).Item("Calf")
            pl13.Leg_Lenght = Table_Players_2013.Rows(i).Item("LegLength")
            ' The three head dimensions are the last values set before the record is copied out.
            pl13.Head_Lenght = Table_Players_2013.Rows(i).Item("HeadLength")
            pl13.Head_Width = Table_Players_2013.Rows(i).Item("HeadWidth")
            pl13.Head_Depth = Table_Players_2013.Rows(i).Item("HeadDepth")

            ' Packs this player's record into the flat buffer at byte offset
            ' Data_Players_Lenght_2013 * i, so records sit back to back in row order; with a
            ' record length of 100, row 3 would occupy bytes 300 to 399. The source is
            ' players_OF2013(i), not pl13, so the bytes copied are that array's contents after the
            ' assignments above. BlockCopy throws if players_OF2013(i) is shorter than the record
            ' length, or if the buffer cannot hold i + 1 records.
            Buffer.BlockCopy(players_OF2013(i), 0, Players_Data_OF2013, Data_Players_Lenght_2013 * i, Data_Players_Lenght_2013)
        Next
        ' Splices the whole flat buffer into Players_DB_dt04_Unz starting at
        ' Offset_DB_04_Players_2013. The length is Players_Data_OF2013.Length rather than row
        ' count times record length. If the table has fewer rows than the buffer has room for, the
        ' trailing records are therefore written back with whatever the buffer already held. The
        ' destination needs at least Offset_DB_04_Players_2013 plus that length in bytes, or
        ' BlockCopy throws ArgumentException.
        Buffer.BlockCopy(Players_Data_OF2013, 0, Players_DB_dt04_Unz, Offset_DB_04_Players_2013, Players_Data_OF2013.Length)
    End Sub

End Class
