' Loads the editor's binary game data into DataTables that the form binds to. It fills three
' tables: league slots from src go into Table_Leagues_OF, fixed-length player records into table,
' and team records into DtTeam. The player and team readers follow the same pattern: copy one
' record's slice out of a large shared buffer into a per-index array, hand that array to a shared
' decoder object (pl11, team11, other11), then copy the decoder's properties into the row at the
' same index. Lire_Leagues_OF resolves league entries through DtTeam's ID and IDTeam columns and
' reads a name column from it. Run LireDataTeamName over the teams first, or every league name
' comes out empty.
Imports System.Drawing.Bitmap
Imports System.Xml.XPath
Imports System.Drawing.Drawing2D
Imports PES2014Lib
Imports PESLib.Player

Partial Public Class Editeur
    Inherits FormExtended

#Region " Récupération des data Players "
    Public PlayerName As String
    ''' <summary>
    ''' Rebuilds the league table from scratch: it reads 176 consecutive 16-bit slots and adds one
    ''' row per slot. Each row holds the slot's team ID and a localized team name. The test runs
    ''' after the increment, so compteur takes the values 0 through 175 inclusive.
    ''' </summary>
    Public Sub Lire_Leagues_OF()
        ' Clearing first keeps a second call from appending another 176 rows after the old ones.
        Table_Leagues_OF.Clear()
        Dim LeagueBytes As Integer
        Dim TeamName As String = ""
        Dim compteur As Integer = 0
        Dim IndexTeam As Integer
        Do
            Nrow = Table_Leagues_OF.NewRow()
            ' Each slot is two bytes wide, so compteur 3 reads the bytes at
            ' Offset_OF_Leagues_Structure_2011 + 6. ToInt16 is signed, so a slot whose high bit is
            ' set comes out negative; for example, bytes FF FF give -1 and take the dashed-name
            ' branch below.
            LeagueBytes = BitConverter.ToInt16(src, Offset_OF_Leagues_Structure_2011 + (2 * compteur))
            Nrow("ID") = LeagueBytes
            If LeagueBytes >= 0 Then
                TeamName = ""
                ' A fresh view sorted on ID is built for every slot; the sort is what lets Find
                ' search on the ID column. Find returns -1 when no team carries this ID, and the
                ' name then stays empty.
                Dim dv As New DataView
                dv.Table = DtTeam
                dv.Sort = "ID"
                IndexTeam = dv.Find(LeagueBytes)
                If IndexTeam >= 0 Then
                    ' IDTeam holds the team's row position, which LireDataTeamName sets to its
                    ' Index, so it addresses DtTeam.Rows directly. For example, a view match whose
                    ' IDTeam is 5 reads its name from DtTeam.Rows(5), whatever its ID is.
                    Dim TeamIndexText As String = dv(IndexTeam)("IDTeam").ToString()
                    ' The current language chooses the name column. A Language_OF value not listed
                    ' here leaves TeamName as the empty string set above.
                    Select Case Language_OF
                        Case "English" : TeamName = DtTeam.Rows(CInt(TeamIndexText))("TeamName1")
                        Case "French" : TeamName = DtTeam.Rows(CInt(TeamIndexText))("TeamName_French")
                        Case "German" : TeamName = DtTeam.Rows(CInt(TeamIndexText))("TeamName_German")
                        Case "Italian" : TeamName = DtTeam.Rows(CInt(TeamIndexText))("TeamName_Italian")
                        Case "Spanish" : TeamName = DtTeam.Rows(CInt(TeamIndexText))("TeamName_Spanish")
                        Case "Japanese" : TeamName = DtTeam.Rows(CInt(TeamIndexText))("TeamName_Japanese")
                        Case "Korean" : TeamName = DtTeam.Rows(CInt(TeamIndexText))("TeamName_Korean")
                        Case "Chinese" : TeamName = DtTeam.Rows(CInt(TeamIndexText))("TeamName_Chinese")
                        Case "USA" : TeamName = DtTeam.Rows(CInt(TeamIndexText))("TeamName_USA")
                        Case "Polish" : TeamName = DtTeam.Rows(CInt(TeamIndexText))("TeamName_Polish")
                        Case "Portugues" : TeamName = DtTeam.Rows(CInt(TeamIndexText))("TeamName_Portugues")
                        Case "Mexican" : TeamName = DtTeam.Rows(CInt(TeamIndexText))("TeamName_Mexican")
                        Case "Russian" : TeamName = DtTeam.Rows(CInt(TeamIndexText))("TeamName_Russian")
                        Case "Greek" : TeamName = DtTeam.Rows(CInt(TeamIndexText))("TeamName_Greek")
                        Case "Swedish" : TeamName = DtTeam.Rows(CInt(TeamIndexText))("TeamName_Swedish")
                        Case "Dutch" : TeamName = DtTeam.Rows(CInt(TeamIndexText))("TeamName_Dutch")
                        Case "Brasilian" : TeamName = DtTeam.Rows(CInt(TeamIndexText))("TeamName_Brasilian")
                        Case "Turkish" : TeamName = DtTeam.Rows(CInt(TeamIndexText))("TeamName_Turkish")
                        Case "Unknown" : TeamName = DtTeam.Rows(CInt(TeamIndexText))("TeamName_Unk")
                    End Select
                End If

                ' A non-negative ID with no matching team is stored with an empty name rather than
                ' the dash placeholder.
                Nrow("Name") = TeamName
            Else
                ' Negative slot values get a fixed dash placeholder instead of a lookup.
                TeamName = "------------"
                Nrow("Name") = TeamName
            End If
            Table_Leagues_OF.Rows.Add(Nrow)
            compteur += 1
        Loop Until compteur > 175
    End Sub
    ''' <summary>
    ''' Decodes player record number index into the existing row table.Rows(index), so that row must
    ''' already exist. The record starts at index * Data_Players_Lenght_2011 in Players_Data_2011.
    ''' If the length were 100, index 2 would copy bytes 200 through 299.
    ''' </summary>
    Private Sub LireDataPlayer(ByVal index As Integer)
        ' ReDim makes the array's upper bound Data_Players_Lenght_2011 - 1, which gives exactly
        ' one record's worth of bytes for the BlockCopy.
        ReDim players_OF2011(index)(Data_Players_Lenght_2011 - 1)
        ' récupère les data du joueur actuel
        Buffer.BlockCopy(Players_Data_2011, Data_Players_Lenght_2011 * index, players_OF2011(index), 0, Data_Players_Lenght_2011)
        ' The decoder is shared by all players, so playerData has to be set before any property
        ' below is read; each call overwrites the previous player's data.
        pl11.playerData = players_OF2011(index)
        'on décode les données du joueur actuel
        'remplissage des champs de la datatable: 
        table.Rows(index)("Index") = index
        ' The decoder's property names differ from the French column names in places; each column
        ' keeps the pairing written here.
        table.Rows(index)("PlayerID") = pl11.PlayedID
        table.Rows(index)("First_ID") = pl11.FirstID
        table.Rows(index)("Fake_ID") = pl11.FakeID
        table.Rows(index)("Nom") = pl11.PlayerName
        table.Rows(index)("NomDos") = pl11.ShirtName
        table.Rows(index)("Commentaire") = pl11.CallName
        table.Rows(index)("EspacementLettre") = pl11.Spacing
        table.Rows(index)("Nationalite") = pl11.Nationality
        table.Rows(index)("Age") = pl11.Age
        table.Rows(index)("Taille") = pl11.Height
        table.Rows(index)("Poids") = pl11.Weight
        table.Rows(index)("PiedFort") = pl11.StrongerFoot
        table.Rows(index)("FrequenceBlessure") = pl11.Injury
        table.Rows(index)("TypedeProgression") = pl11.GrowthType
        table.Rows(index)("MouvDribble") = pl11.DribblingStyle
        table.Rows(index)("CoupFranc") = pl11.FreeKickStyle
        table.Rows(index)("TirauBut") = pl11.PenaltyKickStyle
        table.Rows(index)("Degagement") = pl11.DropKickStyle
        table.Rows(index)("Danseapresbut1") = pl11.GoalCelebration1
        table.Rows(index)("Danseapresbut2") = pl11.GoalCelebration2
        table.Rows(index)("Coteprefere") = pl11.FavouredSide
        table.Rows(index)("Positionenregistree") = pl11.Registered
        table.Rows(index)("AV") = pl11.CF
        table.Rows(index)("SA") = pl11.SS
        table.Rows(index)("AI") = pl11.WF
        table.Rows(index)("MO") = pl11.AMF
        table.Rows(index)("ML") = pl11.SMF
        table.Rows(index)("MC") = pl11.CMF
        table.Rows(index)("AL") = pl11.WB
        table.Rows(index)("MdF") = pl11.DMF
        table.Rows(index)("AR") = pl11.SB
        table.Rows(index)("SAC") = pl11.CB
        table.Rows(index)("LAC") = pl11.CWP
        table.Rows(index)("GB") = pl11.GK
        table.Rows(index)("Attaque") = pl11.Attack
        table.Rows(index)("Defense") = pl11.Defence
        table.Rows(index)("Equilibre") = pl11.BodyBalance
        table.Rows(index)("VitesseMaximum") = pl11.TopSpeed
        table.Rows(index)("ConditionPhysique") = pl11.Stamina
        table.Rows(index)("Acceleration") = pl11.Acceleration
        table.Rows(index)("Reaction") = pl11.Response
        table.Rows(index)("Agilite") = pl11.Agility
        table.Rows(index)("PrDribble") = pl11.DribbleAcc
        table.Rows(index)("VtDribble") = pl11.DribbleSpeed
        table.Rows(index)("PrPasseCourte") = pl11.ShortPassAcc
        table.Rows(index)("VtPasseCourte") = pl11.ShortPassSpeed
        table.Rows(index)("PrPasseLongue") = pl11.LongPassAcc
        table.Rows(index)("VtPasseLongue") = pl11.LongPassSpeed
        table.Rows(index)("PrecisionTir") = pl11.ShootAcc
        table.Rows(index)("PuissanceTir") = pl11.ShootPower
        table.Rows(index)("TechniqueTir") = pl11.ShootTechnique
        table.Rows(index)("PrecisionCF") = pl11.FKAcc
        table.Rows(index)("Effet") = pl11.Swerve
        table.Rows(index)("Tete") = pl11.Header
        table.Rows(index)("Detente") = pl11.Jump
        table.Rows(index)("Technique") = pl11.Technique
        table.Rows(index)("Agressivite") = pl11.Aggression
        table.Rows(index)("Mental") = pl11.Mentality
        table.Rows(index)("TechniqueGardien") = pl11.GKSkill
        table.Rows(index)("Jeud'equipe") = pl11.TeamWork
        table.Rows(index)("Endurance") = pl11.ConditionFitness
        table.Rows(index)("PrPiedFaible") = pl11.WeakFootAcc
        table.Rows(index)("FrPiedFaible") = pl11.WeakFootFreq
        ' P01 through P19 map straight to the properties of the same name.
        table.Rows(index)("P01") = pl11.P01
        table.Rows(index)("P02") = pl11.P02
        table.Rows(index)("P03") = pl11.P03
        table.Rows(index)("P04") = pl11.P04
        table.Rows(index)("P05") = pl11.P05
        table.Rows(index)("P06") = pl11.P06
        table.Rows(index)("P07") = pl11.P07
        table.Rows(index)("P08") = pl11.P08
        table.Rows(index)("P09") = pl11.P09
        table.Rows(index)("P10") = pl11.P10
        table.Rows(index)("P11") = pl11.P11
        table.Rows(index)("P12") = pl11.P12
        table.Rows(index)("P13") = pl11.P13
        table.Rows(index)("P14") = pl11.P14
        table.Rows(index)("P15") = pl11.P15
        table.Rows(index)("P16") = pl11.P16
        table.Rows(index)("P17") = pl11.P17
        table.Rows(index)("P18") = pl11.P18
        table.Rows(index)("P19") = pl11.P19
        ' Columns P20 and P21 are filled from P01_Overlapping_Run and P02_Deep_Cover, not from
        ' properties called P20 and P21.
        table.Rows(index)("P20") = pl11.P01_Overlapping_Run
        table.Rows(index)("P21") = pl11.P02_Deep_Cover
        table.Rows(index)("Reflexe") = pl11.S01
        table.Rows(index)("Passeur") = pl11.S02
        table.Rows(index)("Buteur1contre1") = pl11.S03
        table.Rows(index)("Penalty") = pl11.S04
        table.Rows(index)("Passesanscontrole") = pl11.S05
        table.Rows(index)("Exterieur") = pl11.S06
        table.Rows(index)("Marquage") = pl11.S07
        table.Rows(index)("TacleGlisse") = pl11.S08
        table.Rows(index)("Couverture") = pl11.S09
        table.Rows(index)("Defenseenligne") = pl11.S10
        table.Rows(index)("Gardiensurpenalty") = pl11.S11
        table.Rows(index)("Gardien1contre1") = pl11.S12
        table.Rows(index)("ToucheLongue") = pl11.S13
        ' Columns S14 to S23 take the numbered properties. The named dribble columns further down
        ' read separately named properties (S14_Cruyff_Turn through S20_Chip_Ball).
        table.Rows(index)("S14") = pl11.S14
        table.Rows(index)("S15") = pl11.S15
        table.Rows(index)("S16") = pl11.S16
        table.Rows(index)("S17") = pl11.S17
        table.Rows(index)("S18") = pl11.S18
        table.Rows(index)("S19") = pl11.S19
        table.Rows(index)("S20") = pl11.S20
        table.Rows(index)("S21") = pl11.S21
        table.Rows(index)("S22") = pl11.S22
        table.Rows(index)("S23") = pl11.S23
        table.Rows(index)("Dribble") = pl11.Dribbling
        table.Rows(index)("Garderleballonendribble") = pl11.TacticalDribbling
        table.Rows(index)("Placement") = pl11.Positionning
        table.Rows(index)("Leader") = pl11.Playmaking
        table.Rows(index)("Buteur") = pl11.Scoring
        table.Rows(index)("Joueurdepointe") = pl11.PostPlayer
        table.Rows(index)("Lignes") = pl11.DFPositionning
        table.Rows(index)("Tiraucentre") = pl11.ShootFromDistance
        table.Rows(index)("Cote") = pl11.Side
        table.Rows(index)("Centre") = pl11.Centre
        table.Rows(index)("CRonaldoDribble") = pl11.S18_CR7
        table.Rows(index)("FlipFlapDribble") = pl11.S17_FlipFlap
        table.Rows(index)("ChipBall") = pl11.S20_Chip_Ball
        table.Rows(index)("SpecialStepOver") = pl11.S19_Special_Step_Over
        table.Rows(index)("CruyffTurn") = pl11.S14_Cruyff_Turn
        table.Rows(index)("OneFootedRoulette") = pl11.S16_One_Footed_Roulette
        table.Rows(index)("ClassicalRoulette") = pl11.S15_Classical_Roulette
        table.Rows(index)("SpecialCurling") = pl11.Special_Curling_Shot
        table.Rows(index)("Boots") = pl11.Boot
        table.Rows(index)("Gloves") = pl11.Gloves
        ' HairSlot gets pl11.HairSlot under each of the four listed face modes, whatever
        ' HasLinkedHair is. For any other FaceMode value the column is not written and keeps its
        ' earlier contents.
        Select Case pl11.FaceMode
            Case "Default" : table.Rows(index)("HairSlot") = pl11.HairSlot
            Case "Special" : If Not pl11.HasLinkedHair Then table.Rows(index)("HairSlot") = pl11.HairSlot Else If pl11.HasLinkedHair = True Then table.Rows(index)("HairSlot") = pl11.HairSlot
            Case "Build" : table.Rows(index)("HairSlot") = pl11.HairSlot
            Case "Scan" : If Not pl11.HasLinkedHair Then table.Rows(index)("HairSlot") = pl11.HairSlot Else If pl11.HasLinkedHair = True Then table.Rows(index)("HairSlot") = pl11.HairSlot
                table.Rows(index)("HairSlot") = pl11.HairSlot
        End Select

        ' FaceSlot is written for the same four modes only; any other FaceMode leaves the column's
        ' earlier value in place.
        Select Case pl11.FaceMode
            Case "Default" : table.Rows(index)("FaceSlot") = pl11.FaceSlot
            Case "Special" : table.Rows(index)("FaceSlot") = pl11.FaceSlot
            Case "Build" : table.Rows(index)("FaceSlot") = pl11.FaceSlot
            Case "Scan" : table.Rows(index)("FaceSlot") = pl11.FaceSlot
        End Select
        table.Rows(index)("Activation_Hair") = pl11.Activation_Hair
        table.Rows(index)("Activation_Face") = pl11.Activation_Face
        ' The linking flags and FaceMode are stored as well, so the row carries the state that
        ' chose the slot values above.
        table.Rows(index)("LinkingHair") = pl11.HasLinkedHair
        table.Rows(index)("LinkingFace") = pl11.HasLinkedFace
        table.Rows(index)("FaceMode") = pl11.FaceMode
        table.Rows(index)("FBR") = pl11.FriendshipBraceletRight
        table.Rows(index)("CFBR") = pl11.FriendshipBraceletRightColour
        table.Rows(index)("FBL") = pl11.FriendshipBraceletLeft
        table.Rows(index)("CFBL") = pl11.FriendshipBraceletLeftColour
        table.Rows(index)("WBR") = pl11.WristbandRight
        table.Rows(index)("CWBR") = pl11.WristbandRightColour
        table.Rows(index)("WBL") = pl11.WristbandLeft
        table.Rows(index)("CWBL") = pl11.WristbandLeftColour
        table.Rows(index)("UnderShort") = pl11.Undershorts
        table.Rows(index)("ColorUnderShort") = pl11.UndershortsColour
        table.Rows(index)("Tape") = pl11.Tape
        table.Rows(index)("UniformSocks") = pl11.UniformSocks
        table.Rows(index)("UniformSleeves") = pl11.UniformSleeves
        table.Rows(index)("NeckLength") = pl11.Neck_Lenght
        table.Rows(index)("NeckWidth") = pl11.Neck_Size
        table.Rows(index)("ShoulderHeight") = pl11.Shoulder_Height
        table.Rows(index)("ShoulderWidth") = pl11.Shoulder_Width
        table.Rows(index)("Chest") = pl11.Chest_Measurement
        table.Rows(index)("Waist") = pl11.Waist_Size
        table.Rows(index)("Arm") = pl11.Arm_Size
        table.Rows(index)("LegCirc") = pl11.Thigh_Size
        table.Rows(index)("Calf") = pl11.Calf_Size
        table.Rows(index)("LegLength") = pl11.Leg_Lenght
        table.Rows(index)("HeadLength") = pl11.Head_Lenght
        table.Rows(index)("HeadWidth") = pl11.Head_Width
        table.Rows(index)("HeadDepth") = pl11.Head_Depth
        table.Rows(index)("Eyes_Color1") = pl11.EyesColor1
        table.Rows(index)("Eyes_Color2") = pl11.EyesColor2
        table.Rows(index)("SkinColor") = pl11.SkinColor
        table.Rows(index)("SkinTexture") = pl11.SkinType
        ' The three Kitserver columns are not decoded from the record; every read resets them to
        ' empty strings.
        table.Rows(index)("FaceKitserver") = ""
        table.Rows(index)("HairKitserver") = ""
        table.Rows(index)("BootKitserver") = ""
        table.Rows(index)("ActiveCallname") = pl11.ActiveCallname
        table.Rows(index)("Reputation") = pl11.Reputation
        table.Rows(index)("Attack_Level") = pl11.Attack_Level
        table.Rows(index)("Untucked") = pl11.Untucked_shirt
        table.Rows(index)("Tight_kit") = pl11.Tight_Kit
        table.Rows(index)("Inners") = pl11.Inners
        table.Rows(index)("Beard_Type") = pl11.Beard_Type
        table.Rows(index)("Beard_Darkness") = pl11.Beard_Darkness

    End Sub

    ''' <summary>
    ''' Decodes team number Index into the existing row DtTeam.Rows(Index). Two records are read:
    ''' the full team record at Index * Data_TeamNames_Lenght_2011 in Teams_Data_2011, and the first
    ''' four bytes of the matching record in Chants_Data_2011.
    ''' </summary>
    Public Sub LireDataTeamName(ByVal Index As Integer)

        ' Sizes this team's array to exactly one team record so the BlockCopy below fills it
        ' completely.
        ReDim nations_OF2011(Index)(Data_TeamNames_Lenght_2011 - 1)


        ' For Index 10, the copy starts at byte 10 * Data_TeamNames_Lenght_2011 of the team buffer
        ' and takes one full record.
        Buffer.BlockCopy(Teams_Data_2011, Data_TeamNames_Lenght_2011 * Index, nations_OF2011(Index), 0, Data_TeamNames_Lenght_2011)
        ' team11 is shared, so the name and ID properties read below belong to this team only
        ' until the next call.
        team11.teamData = nations_OF2011(Index)

        ' Upper bound 3 gives four bytes, matching the count passed to the next BlockCopy.
        ReDim other_OF2012(Index)(3)


        ' The chants buffer advances one full Data_Chants_Lenght_2011 per team, but only the first
        ' four bytes of each record are taken.
        Buffer.BlockCopy(Chants_Data_2011, Data_Chants_Lenght_2011 * Index, other_OF2012(Index), 0, 4)
        other11.OtherData = other_OF2012(Index)

        ' IDTeam stores the row position. Lire_Leagues_OF converts it back with CInt to reach this
        ' row after finding a team by ID.
        DtTeam.Rows(Index)("IDTeam") = Index
        ' TeamName1 is the column the English language setting reads; the columns after it pair
        ' with the other Language_OF values.
        DtTeam.Rows(Index)("TeamName1") = team11.TeamName
        DtTeam.Rows(Index)("TeamName_French") = team11.TeamName_French
        DtTeam.Rows(Index)("TeamName_German") = team11.TeamName_German
        DtTeam.Rows(Index)("TeamName_Italian") = team11.TeamName_Italian
        DtTeam.Rows(Index)("TeamName_Spanish") = team11.TeamName_Spanish
        DtTeam.Rows(Index)("TeamName_Japanese") = team11.TeamName_Japanese
        DtTeam.Rows(Index)("TeamName_Korean") = team11.TeamName_Korean
        DtTeam.Rows(Index)("TeamName_Chinese") = team11.TeamName_Chinese
        DtTeam.Rows(Index)("TeamName_USA") = team11.TeamName_USA
        DtTeam.Rows(Index)("TeamName_Polish") = team11.TeamName_Polish
        DtTeam.Rows(Index)("TeamName_Portugues") = team11.TeamName_Portugues
        DtTeam.Rows(Index)("TeamName_Mexican") = team11.TeamName_Mexican
        DtTeam.Rows(Index)("TeamName_Russian") = team11.TeamName_Russian
        DtTeam.Rows(Index)("TeamName_Greek") = team11.TeamName_Greek
        DtTeam.Rows(Index)("TeamName_Swedish") = team11.TeamName_Swedish
        DtTeam.Rows(Index)("TeamName_Dutch") = team11.TeamName_Dutch
        DtTeam.Rows(Index)("TeamName_Brasilian") = team11.TeamName_Brasilian
        DtTeam.Rows(Index)("TeamName_Turkish") = team11.TeamName_Turkish
        DtTeam.Rows(Index)("TeamName_Unk") = team11.TeamName_Unk
        DtTeam.Rows(Index)("TeamAbrev") = team11.TeamAbrev
        DtTeam.Rows(Index)("Stadium") = team11.Stadium
        DtTeam.Rows(Index)("IDLogo") = team11.IDLogo
        ' ID holds the team identifier from the record itself. Lire_Leagues_OF sorts and searches
        ' on this column with the 16-bit league slot values, so it must line up with those values
        ' for names to resolve.
        DtTeam.Rows(Index)("ID") = team11.IDTeam
        DtTeam.Rows(Index)("ID3") = team11.ID3


    End Sub
#End Region

End Class
