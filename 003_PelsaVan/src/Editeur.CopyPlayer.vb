' Copies one player's data onto another inside the editor form. It does this column by column,
' taking every named field from one row of the form's table into another row. The single method
' works on row positions and fixed column names, so it depends on the table holding each of those
' columns. Columns not named here stay as the destination row had them. The source row is only
' read, and callers see the result by reading the destination row afterwards.
Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' Dest and Ini are row positions in table, not player identifiers. Each line reads the Ini
    ''' row's value for one column and stores it in the same column of the Dest row. After
    ''' Copy_Player(5, 2), row 5 holds row 2's values for every column below, and row 2 is
    ''' unchanged. With Dest equal to Ini, each assignment writes a value back onto itself and the
    ''' row ends as it began. The statements do not depend on one another, so their order only
    ''' matters if one fails part way.
    ''' </summary>
    Private Sub Copy_Player(ByVal Dest As Integer, ByVal Ini As Integer)
        ' If either index lies outside the rows and the indexer rejects it, the failure comes
        ' here, before any column of the destination has been written. A column name the table
        ' lacks instead fails at its own line, leaving the columns above it already copied and
        ' those below it untouched.
        table.Rows(Dest)("Nom") = table.Rows(Ini)("Nom") ' Nom
        table.Rows(Dest)("NomDos") = table.Rows(Ini)("NomDos") ' Nom
        table.Rows(Dest)("Commentaire") = table.Rows(Ini)("Commentaire") ' Commentaire
        ' After the copy the two rows share these identifying text values; nothing in this method
        ' changes them to tell the rows apart.
        table.Rows(Dest)("EspacementLettre") = table.Rows(Ini)("EspacementLettre")
        table.Rows(Dest)("Nationalite") = table.Rows(Ini)("Nationalite") ' Nationalite
        table.Rows(Dest)("Age") = table.Rows(Ini)("Age") ' Age
        table.Rows(Dest)("PiedFort") = table.Rows(Ini)("PiedFort")  ' Pied fort
        table.Rows(Dest)("FrequenceBlessure") = table.Rows(Ini)("FrequenceBlessure") ' Fréquence de blessure
        table.Rows(Dest)("TypedeProgression") = table.Rows(Ini)("TypedeProgression") ' Evolution
        table.Rows(Dest)("Attack_Level") = table.Rows(Ini)("Attack_Level") ' Niveau d'attaque
        table.Rows(Dest)("Reputation") = table.Rows(Ini)("Reputation") ' Reputation

        ' Each line repeats its column name twice, once as the key read from Ini and once as the
        ' key written to Dest. Renaming a column in the table therefore means changing both keys
        ' on the matching line.
        table.Rows(Dest)("AV") = table.Rows(Ini)("AV") ' Attaque
        table.Rows(Dest)("SA") = table.Rows(Ini)("SA") ' Attaque
        table.Rows(Dest)("AI") = table.Rows(Ini)("AI") ' Attaque
        table.Rows(Dest)("MO") = table.Rows(Ini)("MO") ' Defense
        table.Rows(Dest)("ML") = table.Rows(Ini)("ML") ' Defense
        table.Rows(Dest)("MC") = table.Rows(Ini)("MC") ' Defense
        table.Rows(Dest)("AL") = table.Rows(Ini)("AL") ' Defense
        table.Rows(Dest)("MDf") = table.Rows(Ini)("MDf") ' Defense
        table.Rows(Dest)("AR") = table.Rows(Ini)("AR") ' Defense
        table.Rows(Dest)("SAC") = table.Rows(Ini)("SAC") ' Defense
        table.Rows(Dest)("LAC") = table.Rows(Ini)("LAC") ' Defense
        table.Rows(Dest)("GB") = table.Rows(Ini)("GB") ' Defense

        ' Coteprefere and Positionenregistree are copied as raw values with no check against the
        ' short columns above, so the destination gets the source's combination as it stands.
        table.Rows(Dest)("Coteprefere") = table.Rows(Ini)("Coteprefere")
        table.Rows(Dest)("Positionenregistree") = table.Rows(Ini)("Positionenregistree") ' Position enregistree

        ' Attaque, Defense and Equilibre are copied independently of the short columns above;
        ' nothing here recomputes one value from another.
        table.Rows(Dest)("Attaque") = table.Rows(Ini)("Attaque") ' Attaque
        table.Rows(Dest)("Defense") = table.Rows(Ini)("Defense") ' Defense
        table.Rows(Dest)("Equilibre") = table.Rows(Ini)("Equilibre") ' Direction

        table.Rows(Dest)("ConditionPhysique") = table.Rows(Ini)("ConditionPhysique") ' Condition physique

        ' The ability block below copies each value as stored, without clamping or validation, so
        ' whatever limits the table itself enforces are the only ones on what reaches the
        ' destination.
        table.Rows(Dest)("VitesseMaximum") = table.Rows(Ini)("VitesseMaximum") ' Vitesse maxi
        table.Rows(Dest)("Acceleration") = table.Rows(Ini)("Acceleration") ' Acceleration
        table.Rows(Dest)("Reaction") = table.Rows(Ini)("Reaction") ' Reaction
        table.Rows(Dest)("Agilite") = table.Rows(Ini)("Agilite") ' Agilite
        table.Rows(Dest)("PrDribble") = table.Rows(Ini)("PrDribble") ' Puissance Dribble
        table.Rows(Dest)("VtDribble") = table.Rows(Ini)("VtDribble") ' Technique Dribble
        table.Rows(Dest)("PrPasseCourte") = table.Rows(Ini)("PrPasseCourte") ' Puissance passe
        table.Rows(Dest)("VtPasseCourte") = table.Rows(Ini)("VtPasseCourte") ' Technique passe
        table.Rows(Dest)("PrPasseLongue") = table.Rows(Ini)("PrPasseLongue") ' Puissance passe
        table.Rows(Dest)("VtPasseLongue") = table.Rows(Ini)("VtPasseLongue") ' Technique passe
        table.Rows(Dest)("PrecisionTir") = table.Rows(Ini)("PrecisionTir") ' Precision Tir
        table.Rows(Dest)("PuissanceTir") = table.Rows(Ini)("PuissanceTir") ' Puissance Tir
        table.Rows(Dest)("TechniqueTir") = table.Rows(Ini)("TechniqueTir") ' Technique Tir

        table.Rows(Dest)("PrecisionCF") = table.Rows(Ini)("PrecisionCF") ' Precision coup franc
        table.Rows(Dest)("Effet") = table.Rows(Ini)("Effet") ' Effet
        table.Rows(Dest)("Tete") = table.Rows(Ini)("Tete") ' Tete

        table.Rows(Dest)("Detente") = table.Rows(Ini)("Detente") ' Détente
        table.Rows(Dest)("Technique") = table.Rows(Ini)("Technique") ' Technique par rapport au poste
        table.Rows(Dest)("Agressivite") = table.Rows(Ini)("Agressivite") ' Agressivite
        table.Rows(Dest)("Mental") = table.Rows(Ini)("Mental") ' Mental
        table.Rows(Dest)("TechniqueGardien") = table.Rows(Ini)("TechniqueGardien") ' Technique gardien
        table.Rows(Dest)("Jeud'equipe") = table.Rows(Ini)("Jeud'equipe") ' Jeu d'equipe
        table.Rows(Dest)("Endurance") = table.Rows(Ini)("Endurance") ' Endurance
        table.Rows(Dest)("PrPiedFaible") = table.Rows(Ini)("PrPiedFaible") ' Habileté du pied faible
        table.Rows(Dest)("FrPiedFaible") = table.Rows(Ini)("FrPiedFaible") ' Fréquence utilisation du pied faible
        ' P01 to P19 form a numbered series that continues with P20 and P21 further down. All 21
        ' lines are needed for the destination to match the source, so a new P column needs its
        ' own line here.
        table.Rows(Dest)("P01") = table.Rows(Ini)("P01")
        table.Rows(Dest)("P02") = table.Rows(Ini)("P02")
        table.Rows(Dest)("P03") = table.Rows(Ini)("P03")
        table.Rows(Dest)("P04") = table.Rows(Ini)("P04")
        table.Rows(Dest)("P05") = table.Rows(Ini)("P05")
        table.Rows(Dest)("P06") = table.Rows(Ini)("P06")
        table.Rows(Dest)("P07") = table.Rows(Ini)("P07")
        table.Rows(Dest)("P08") = table.Rows(Ini)("P08") ' coup franc
        table.Rows(Dest)("P09") = table.Rows(Ini)("P09")
        table.Rows(Dest)("P10") = table.Rows(Ini)("P10")
        table.Rows(Dest)("P11") = table.Rows(Ini)("P11")
        table.Rows(Dest)("P12") = table.Rows(Ini)("P12")
        table.Rows(Dest)("P13") = table.Rows(Ini)("P13")
        table.Rows(Dest)("P14") = table.Rows(Ini)("P14")
        table.Rows(Dest)("P15") = table.Rows(Ini)("P15")
        table.Rows(Dest)("P16") = table.Rows(Ini)("P16")
        table.Rows(Dest)("P17") = table.Rows(Ini)("P17")
        table.Rows(Dest)("P18") = table.Rows(Ini)("P18")
        table.Rows(Dest)("P19") = table.Rows(Ini)("P19") ' lancer franc
        ' The named columns from Reflexe to ToucheLongue are followed by a numbered S series that
        ' begins at S14 in this list.
        table.Rows(Dest)("Reflexe") = table.Rows(Ini)("Reflexe") ' Reflexe
        table.Rows(Dest)("Passeur") = table.Rows(Ini)("Passeur") ' Passeur
        table.Rows(Dest)("Buteur1contre1") = table.Rows(Ini)("Buteur1contre1") ' Buteur 1.1
        table.Rows(Dest)("Penalty") = table.Rows(Ini)("Penalty") ' Penalty
        table.Rows(Dest)("PasseSansControle") = table.Rows(Ini)("PasseSansControle") ' Passe sans controle
        table.Rows(Dest)("Exterieur") = table.Rows(Ini)("Exterieur") ' Exterieur
        table.Rows(Dest)("Marquage") = table.Rows(Ini)("Marquage") ' Marquage
        table.Rows(Dest)("TacleGlisse") = table.Rows(Ini)("TacleGlisse") ' Tacle Glissé
        table.Rows(Dest)("Couverture") = table.Rows(Ini)("Couverture") ' Couverture
        table.Rows(Dest)("DefenseenLigne") = table.Rows(Ini)("DefenseenLigne") ' Defense en ligne
        table.Rows(Dest)("GardiensurPenalty") = table.Rows(Ini)("GardiensurPenalty") ' Gardien sur penalty
        table.Rows(Dest)("Gardien1contre1") = table.Rows(Ini)("Gardien1contre1") ' Gardien 1.1
        table.Rows(Dest)("ToucheLongue") = table.Rows(Ini)("ToucheLongue") ' Touche longue
        ' S14 to S23 are ten numbered columns copied one by one; a further S column added to the
        ' table stays uncopied until a line is added here.
        table.Rows(Dest)("S14") = table.Rows(Ini)("S14")
        table.Rows(Dest)("S15") = table.Rows(Ini)("S15")
        table.Rows(Dest)("S16") = table.Rows(Ini)("S16")
        table.Rows(Dest)("S17") = table.Rows(Ini)("S17")
        table.Rows(Dest)("S18") = table.Rows(Ini)("S18")
        table.Rows(Dest)("S19") = table.Rows(Ini)("S19")
        table.Rows(Dest)("S20") = table.Rows(Ini)("S20")
        table.Rows(Dest)("S21") = table.Rows(Ini)("S21")
        table.Rows(Dest)("S22") = table.Rows(Ini)("S22")
        table.Rows(Dest)("S23") = table.Rows(Ini)("S23")
        table.Rows(Dest)("Dribble") = table.Rows(Ini)("Dribble")
        table.Rows(Dest)("GarderleBallonenDribble") = table.Rows(Ini)("GarderleBallonenDribble")
        table.Rows(Dest)("Placement") = table.Rows(Ini)("Placement")
        table.Rows(Dest)("Leader") = table.Rows(Ini)("Leader")
        table.Rows(Dest)("Buteur") = table.Rows(Ini)("Buteur")
        table.Rows(Dest)("JoueurdePointe") = table.Rows(Ini)("JoueurdePointe")
        table.Rows(Dest)("Lignes") = table.Rows(Ini)("Lignes")
        table.Rows(Dest)("Tiraucentre") = table.Rows(Ini)("Tiraucentre")
        table.Rows(Dest)("Cote") = table.Rows(Ini)("Cote")
        table.Rows(Dest)("Centre") = table.Rows(Ini)("Centre")

        ' SpecialCurling sits between the S series and the second part of the P series. It is
        ' copied like any other column, since the order of these lines has no effect on the
        ' result.
        table.Rows(Dest)("SpecialCurling") = table.Rows(Ini)("SpecialCurling")

        table.Rows(Dest)("P20") = table.Rows(Ini)("P20") ' Special
        table.Rows(Dest)("P21") = table.Rows(Ini)("P21") ' Special
        ' The dribble move columns from CruyffTurn to ChipBall are copied individually. The
        ' destination therefore gets exactly the source's set of these values rather than a merge
        ' with its own.
        table.Rows(Dest)("CruyffTurn") = table.Rows(Ini)("CruyffTurn") ' CruyffTurn
        table.Rows(Dest)("ClassicalRoulette") = table.Rows(Ini)("ClassicalRoulette")

        table.Rows(Dest)("OneFootedRoulette") = table.Rows(Ini)("OneFootedRoulette")
        table.Rows(Dest)("FlipFlapDribble") = table.Rows(Ini)("FlipFlapDribble")
        table.Rows(Dest)("CRonaldoDribble") = table.Rows(Ini)("CRonaldoDribble")
        table.Rows(Dest)("SpecialStepOver") = table.Rows(Ini)("SpecialStepOver")
        table.Rows(Dest)("ChipBall") = table.Rows(Ini)("ChipBall")

        ' From here the lines copy appearance data. The mode, linking and slot values come as a
        ' group, so the destination ends with the source's combination of them instead of a mix of
        ' its own and the source's.
        table.Rows(Dest)("FaceMode") = table.Rows(Ini)("FaceMode")
        table.Rows(Dest)("LinkingFace") = table.Rows(Ini)("LinkingFace")
        table.Rows(Dest)("LinkingHair") = table.Rows(Ini)("LinkingHair")
        table.Rows(Dest)("FaceSlot") = table.Rows(Ini)("FaceSlot")
        table.Rows(Dest)("Hairslot") = table.Rows(Ini)("Hairslot")
        table.Rows(Dest)("HairMode") = table.Rows(Ini)("HairMode")
        ' Each color is held as three columns ending in R, G and B that must be copied together.
        ' Skipping one mixes the two rows: a source of 10, 20, 30 over a destination of 200, 200,
        ' 200 with G left out yields 10, 200, 30.
        table.Rows(Dest)("Hair_Color1_R") = table.Rows(Ini)("Hair_Color1_R")
        table.Rows(Dest)("Hair_Color2_G") = table.Rows(Ini)("Hair_Color2_G")
        table.Rows(Dest)("Hair_Color3_B") = table.Rows(Ini)("Hair_Color3_B")
        table.Rows(Dest)("Accessory_Hair_Color1_R") = table.Rows(Ini)("Accessory_Hair_Color1_R")
        table.Rows(Dest)("Accessory_Hair_Color2_G") = table.Rows(Ini)("Accessory_Hair_Color2_G")
        table.Rows(Dest)("Accessory_Hair_Color3_B") = table.Rows(Ini)("Accessory_Hair_Color3_B")
        table.Rows(Dest)("SkinColor") = table.Rows(Ini)("SkinColor")
        table.Rows(Dest)("SkinTexture") = table.Rows(Ini)("SkinTexture")
        table.Rows(Dest)("Wrinkles") = table.Rows(Ini)("Wrinkles")
        table.Rows(Dest)("Facial_Build") = table.Rows(Ini)("Facial_Build")
        table.Rows(Dest)("Jaw_Width_Height") = table.Rows(Ini)("Jaw_Width_Height")
        table.Rows(Dest)("Jaw_Width_Width") = table.Rows(Ini)("Jaw_Width_Width")
        table.Rows(Dest)("Cheekbone_Size") = table.Rows(Ini)("Cheekbone_Size")
        table.Rows(Dest)("Cheek_Size") = table.Rows(Ini)("Cheek_Size")
        table.Rows(Dest)("Face_Size") = table.Rows(Ini)("Face_Size")
        table.Rows(Dest)("Face_Position") = table.Rows(Ini)("Face_Position")
        table.Rows(Dest)("Forehead") = table.Rows(Ini)("Forehead")
        table.Rows(Dest)("Eyebrow_Shape") = table.Rows(Ini)("Eyebrow_Shape")
        table.Rows(Dest)("Eyebrow_Thickness") = table.Rows(Ini)("Eyebrow_Thickness")
        table.Rows(Dest)("Eyebrow_Type") = table.Rows(Ini)("Eyebrow_Type")
        table.Rows(Dest)("Brows_Darkness") = table.Rows(Ini)("Brows_Darkness")
        table.Rows(Dest)("Brows_Angle") = table.Rows(Ini)("Brows_Angle")
        table.Rows(Dest)("Brows_Height") = table.Rows(Ini)("Brows_Height")
        table.Rows(Dest)("Eyebrow_Spacing") = table.Rows(Ini)("Eyebrow_Spacing")
        ' Column names are matched exactly as written, including spellings such as Brow_Lenght,
        ' Ears_Size_Lenght and Jaw_Lenght. Changing the spelling here alone, without the table's
        ' column, would make the lookup miss the column.
        table.Rows(Dest)("Brow_Lenght") = table.Rows(Ini)("Brow_Lenght")
        table.Rows(Dest)("Brows_Depth_Forehead") = table.Rows(Ini)("Brows_Depth_Forehead")
        ' Another R, G, B triple; these three lines stay together for the same reason as the hair
        ' colors.
        table.Rows(Dest)("Eyebrow_Color1_R") = table.Rows(Ini)("Eyebrow_Color1_R")
        table.Rows(Dest)("Eyebrow_Color2_G") = table.Rows(Ini)("Eyebrow_Color2_G")
        table.Rows(Dest)("Eyebrow_Color3_B") = table.Rows(Ini)("Eyebrow_Color3_B")
        table.Rows(Dest)("Eyes") = table.Rows(Ini)("Eyes")
        table.Rows(Dest)("Bottom_Eyelid") = table.Rows(Ini)("Bottom_Eyelid")
        table.Rows(Dest)("Eye_Shape") = table.Rows(Ini)("Eye_Shape")
        table.Rows(Dest)("Eye_Size_Upper") = table.Rows(Ini)("Eye_Size_Upper")
        table.Rows(Dest)("Eye_Size_Lower") = table.Rows(Ini)("Eye_Size_Lower")
        table.Rows(Dest)("Eye_Width") = table.Rows(Ini)("Eye_Width")
        table.Rows(Dest)("Eye_Position_Height") = table.Rows(Ini)("Eye_Position_Height")
        table.Rows(Dest)("Eye_Position_Distance") = table.Rows(Ini)("Eye_Position_Distance")
        table.Rows(Dest)("Inner_Eye_Corner") = table.Rows(Ini)("Inner_Eye_Corner")
        table.Rows(Dest)("Eye_Corner") = table.Rows(Ini)("Eye_Corner")
        table.Rows(Dest)("Eyes_Depth") = table.Rows(Ini)("Eyes_Depth")
        table.Rows(Dest)("Eyes_Pupil_Size") = table.Rows(Ini)("Eyes_Pupil_Size")
        table.Rows(Dest)("Eyes_Pupil_Position_Vertical") = table.Rows(Ini)("Eyes_Pupil_Position_Vertical")
        table.Rows(Dest)("Eyes_Pupil_Position_Horizontal") = table.Rows(Ini)("Eyes_Pupil_Position_Horizontal")
        ' Eyes_Color1 and Eyes_Color2 are two columns, not an R, G, B triple, and are copied the
        ' same way as every other value.
        table.Rows(Dest)("Eyes_Color1") = table.Rows(Ini)("Eyes_Color1")
        table.Rows(Dest)("Eyes_Color2") = table.Rows(Ini)("Eyes_Color2")
        table.Rows(Dest)("Ear_Shape") = table.Rows(Ini)("Ear_Shape")
        table.Rows(Dest)("Ears_Size_Lenght") = table.Rows(Ini)("Ears_Size_Lenght")
        table.Rows(Dest)("Ears_Size_Width") = table.Rows(Ini)("Ears_Size_Width")
        table.Rows(Dest)("Nose_Depth_Size1") = table.Rows(Ini)("Nose_Depth_Size1")
        table.Rows(Dest)("Nose_Depth_Size2") = table.Rows(Ini)("Nose_Depth_Size2")
        table.Rows(Dest)("Nasal_Bridge_Width_Lenght") = table.Rows(Ini)("Nasal_Bridge_Width_Lenght")
        table.Rows(Dest)("Nasal_Bridge_Width_Width") = table.Rows(Ini)("Nasal_Bridge_Width_Width")
        table.Rows(Dest)("Nasal_Bridge") = table.Rows(Ini)("Nasal_Bridge")
        table.Rows(Dest)("Nose_Angle") = table.Rows(Ini)("Nose_Angle")
        table.Rows(Dest)("Nostril_Shape_Angle") = table.Rows(Ini)("Nostril_Shape_Angle")
        table.Rows(Dest)("Nostril_Shape_Thickness") = table.Rows(Ini)("Nostril_Shape_Thickness")
        table.Rows(Dest)("Nostril_Size") = table.Rows(Ini)("Nostril_Size")
        table.Rows(Dest)("Mouth_Type") = table.Rows(Ini)("Mouth_Type")
        table.Rows(Dest)("Mouth_Width") = table.Rows(Ini)("Mouth_Width")
        table.Rows(Dest)("Mouth_Position") = table.Rows(Ini)("Mouth_Position")
        table.Rows(Dest)("Mouth_Depth_Lip_Protusion") = table.Rows(Ini)("Mouth_Depth_Lip_Protusion")
        table.Rows(Dest)("Mouth_Depth") = table.Rows(Ini)("Mouth_Depth")
        table.Rows(Dest)("Mouth_Upper_Lip_Thickness") = table.Rows(Ini)("Mouth_Upper_Lip_Thickness")
        table.Rows(Dest)("Mouth_Upper_Lip_Shape") = table.Rows(Ini)("Mouth_Upper_Lip_Shape")
        table.Rows(Dest)("Mouth_Lower_Lip_Thickness") = table.Rows(Ini)("Mouth_Lower_Lip_Thickness")
        table.Rows(Dest)("Mouth_Lower_Lip_Shape") = table.Rows(Ini)("Mouth_Lower_Lip_Shape")
        table.Rows(Dest)("Mouth_Shape") = table.Rows(Ini)("Mouth_Shape")
        table.Rows(Dest)("Jaw_Lenght") = table.Rows(Ini)("Jaw_Lenght")
        table.Rows(Dest)("Jaw_Width") = table.Rows(Ini)("Jaw_Width")
        table.Rows(Dest)("Jaw_Depth") = table.Rows(Ini)("Jaw_Depth")
        table.Rows(Dest)("Beard_Type") = table.Rows(Ini)("Beard_Type")
        table.Rows(Dest)("Beard_Darkness") = table.Rows(Ini)("Beard_Darkness")
        ' A third R, G, B triple, kept together like the hair and eyebrow colors.
        table.Rows(Dest)("Beard_Color1_R") = table.Rows(Ini)("Beard_Color1_R")
        table.Rows(Dest)("Beard_Color2_G") = table.Rows(Ini)("Beard_Color2_G")
        table.Rows(Dest)("Beard_Color3_B") = table.Rows(Ini)("Beard_Color3_B")
        ' Taille and Poids begin the body measures. They and the head measures that follow are
        ' copied as stored, with no recalculation from one another.
        table.Rows(Dest)("Taille") = table.Rows(Ini)("Taille")
        table.Rows(Dest)("Poids") = table.Rows(Ini)("Poids")
        table.Rows(Dest)("NeckLength") = table.Rows(Ini)("NeckLength")
        table.Rows(Dest)("NeckWidth") = table.Rows(Ini)("NeckWidth")
        table.Rows(Dest)("ShoulderHeight") = table.Rows(Ini)("ShoulderHeight")
        table.Rows(Dest)("ShoulderWidth") = table.Rows(Ini)("ShoulderWidth")
        table.Rows(Dest)("Chest") = table.Rows(Ini)("Chest")
        table.Rows(Dest)("Waist") = table.Rows(Ini)("Waist")
        table.Rows(Dest)("Arm") = table.Rows(Ini)("Arm")
        table.Rows(Dest)("LegCirc") = table.Rows(Ini)("LegCirc")
        table.Rows(Dest)("Calf") = table.Rows(Ini)("Calf")
        table.Rows(Dest)("LegLength") = table.Rows(Ini)("LegLength")
        table.Rows(Dest)("HeadLength") = table.Rows(Ini)("HeadLength")
        table.Rows(Dest)("HeadWidth") = table.Rows(Ini)("HeadWidth")
        table.Rows(Dest)("HeadDepth") = table.Rows(Ini)("HeadDepth")
        ' Every line writes unconditionally, so the destination's old value is replaced even when
        ' it already equals the source's.
        table.Rows(Dest)("Boots") = table.Rows(Ini)("Boots")
        table.Rows(Dest)("Gloves") = table.Rows(Ini)("Gloves")

        ' Each of the four short names has a partner with a leading C, copied on the next line.
        ' Keep each pair together when editing so a value and its partner come from the same row.
        table.Rows(Dest)("FBR") = table.Rows(Ini)("FBR")
        table.Rows(Dest)("CFBR") = table.Rows(Ini)("CFBR")
        table.Rows(Dest)("FBL") = table.Rows(Ini)("FBL")
        table.Rows(Dest)("CFBL") = table.Rows(Ini)("CFBL")
        table.Rows(Dest)("WBR") = table.Rows(Ini)("WBR")
        table.Rows(Dest)("CWBR") = table.Rows(Ini)("CWBR")
        table.Rows(Dest)("WBL") = table.Rows(Ini)("WBL")
        table.Rows(Dest)("CWBL") = table.Rows(Ini)("CWBL")

        ' UnderShort and ColorUnderShort are copied as a pair, so the destination does not keep
        ' its own color alongside the source's choice.
        table.Rows(Dest)("UnderShort") = table.Rows(Ini)("UnderShort")
        table.Rows(Dest)("ColorUnderShort") = table.Rows(Ini)("ColorUnderShort")

        table.Rows(Dest)("Tape") = table.Rows(Ini)("Tape")
        table.Rows(Dest)("UniformSocks") = table.Rows(Ini)("UniformSocks")
        table.Rows(Dest)("UniformSleeves") = table.Rows(Ini)("UniformSleeves")
        table.Rows(Dest)("Untucked") = table.Rows(Ini)("Untucked")
        table.Rows(Dest)("Tight_kit") = table.Rows(Ini)("Tight_kit")
        table.Rows(Dest)("Inners") = table.Rows(Ini)("Inners")

        ' The last block copies the move and celebration columns. Once it finishes, every column
        ' named in this method holds the Ini row's value in the Dest row.
        table.Rows(Dest)("MouvDribble") = table.Rows(Ini)("MouvDribble")
        table.Rows(Dest)("CoupFranc") = table.Rows(Ini)("CoupFranc")
        table.Rows(Dest)("TirauBut") = table.Rows(Ini)("TirauBut")
        table.Rows(Dest)("Degagement") = table.Rows(Ini)("Degagement")
        ' Danseapresbut1 and Danseapresbut2 are separate columns, and both are copied, so the
        ' destination gets both of the source's values.
        table.Rows(Dest)("Danseapresbut1") = table.Rows(Ini)("Danseapresbut1")
        table.Rows(Dest)("Danseapresbut2") = table.Rows(Ini)("Danseapresbut2")

    End Sub

End Class
