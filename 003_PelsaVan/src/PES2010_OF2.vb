' Loads a 2010 option file from disk, checks its byte length, then decodes its fixed-size player
' and team records into the DataTables of Main_Form. Charger_OF2010 fills the shared buffer
' src_OF2010 and, only when the length matches, runs the player reader and then the team reader.
' Both readers slice records out of that buffer by offset and index, keep each slice in a
' per-index array, hand it to a decoder object (pl10, team10, other10) and copy its properties
' column by column into a new row. Columns not read from a record get fixed defaults. Each reader
' clears its table first, so a second call rebuilds the table rather than appending.
Imports PES2013Lib
Imports PES2012Lib
Imports PES2011Lib
Imports PES2010Lib
Imports PES2009Lib

Module PES2010_OF2

    ''' <summary>
    ''' Module-level rows reused by the two readers; each loop pass assigns a fresh NewRow to them,
    ''' so no values carry over between records.
    ''' </summary>
    Dim row As DataRow
    Dim Trow As DataRow

    ''' <summary>
    ''' Entry point for loading a file; the two readers it calls depend on src_OF2010 having been
    ''' filled here first.
    ''' </summary>
    Public Sub Charger_OF2010(ByVal filename As String)

        ' The whole file is read into memory at once; every later offset in this module indexes
        ' into this buffer.
        src_OF2010 = IO.File.ReadAllBytes(filename)
        Dim taille As String = src_OF2010.Length

        ' A size mismatch stops before either reader runs, so the player and team tables keep
        ' whatever they held before this call.
        If taille <> OF2010_Lenght Then
            MyLog.Write("Wrong file loaded", cLog.LEVEL._ERROR)
            MessageBox.Show("WRONG FILE" & vbLf & "The file is corrupted or open [PC] " & Original_OF_Name_2010, "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Error)
            MsgBox("The file should have : " & OF2010_Lenght & " octets")
            Exit Sub
        End If

        ' Players are decoded before teams; the two readers use separate regions of src_OF2010.
        Read_data_players_OF2010()
        Lire_Teamname_OF2010()

    End Sub

    ''' <summary>
    ''' Decodes every player slot, including ones beyond the number of real players, into
    ''' Table_Players_2010, one row per slot, with Index equal to the slot number.
    ''' </summary>
    Public Sub Read_data_players_OF2010()

        ' Clearing first makes the table rebuild from scratch on each load instead of accumulating
        ' duplicate rows.
        Main_Form.Table_Players_2010.Clear()

        ' Slots are fixed-length and contiguous, so the record count alone bounds the loop;
        ' nothing in the data marks the end.
        For I As Integer = 0 To NB_Max_Players_OF_2010 - 1

            ' Only the inner array is resized; the outer players_OF2010 array must already have at
            ' least NB_Max_Players_OF_2010 entries, or this line throws.
            ReDim players_OF2010(I)(Data_Players_Lenght_2010 - 1)
            System.Buffer.BlockCopy(src_OF2010, Offset_OF_Players_2010 + Data_Players_Lenght_2010 * I, players_OF2010(I), 0, Data_Players_Lenght_2010)

            pl10.playerData = players_OF2010(I)

            'On enregistre les noms des joueurs dans un Datatable
            row = Main_Form.Table_Players_2010.NewRow()
            ' Index keeps the slot number so a row can be traced back to its byte position in
            ' src_OF2010.
            row("Index") = I
            row("PlayerID") = pl10.PlayedID
            row("Nom") = pl10.PlayerName
            row("NomDos") = pl10.ShirtName
            row("Commentaire") = pl10.CallName
            row("EspacementLettre") = pl10.Spacing
            row("Nationalite") = pl10.Nationality
            row("Age") = pl10.Age
            row("Taille") = pl10.Height
            row("Poids") = pl10.Weight
            row("PiedFort") = pl10.StrongerFoot
            row("FrequenceBlessure") = pl10.Injury
            row("TypedeProgression") = pl10.GrowthType
            row("MouvDribble") = pl10.DribblingStyle
            row("CoupFranc") = pl10.FreeKickStyle
            row("TirauBut") = pl10.PenaltyKickStyle
            row("Degagement") = pl10.DropKickStyle
            row("Danseapresbut1") = pl10.GoalCelebration1
            row("Danseapresbut2") = pl10.GoalCelebration2
            row("Coteprefere") = pl10.FavouredSide
            row("Positionenregistree") = pl10.Registered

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

            ' Team membership is not decoded from the player record; -1 is written for all four
            ' kinds so the columns are filled before the row is added.
            row("SelNat") = -1
            row("Team") = -1
            row("Other") = -1
            row("Classic") = -1

            ' Shirt numbers are likewise not read here and default to a single space rather than
            ' an empty string.
            row("NumeroClub") = " "
            row("NumeroSelNat") = " "
            row("NumeroClassic") = " "
            row("Numero_Other") = " "

            row("HairSlot") = pl10.HairSlot
            row("FaceSlot") = pl10.FaceSlot
            row("Activation") = pl10.Activation
            row("LinkingHair") = pl10.HasLinkedHair
            row("LinkingFace") = pl10.HasLinkedFace
            row("FaceMode") = pl10.FaceMode
            row("CRonaldoDribble") = pl10.CR7
            row("FlipFlapDribble") = pl10.FlipFlap
            row("PlayerType") = pl10.PlayedType
            row("Boots") = pl10.Boot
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
            row("Eye_Colour1") = pl10.EyesColor1
            row("Eye_Colour2") = pl10.EyesColor2
            row("SkinColor") = pl10.SkinColor
            row("SkinTexture") = pl10.SkinTexture
            row("FaceKitserver") = pl10.FirstID
            row("HairKitserver") = pl10.FakeID
            row("BootKitserver") = pl10.ActivationDefault
            row("ActiveCallname") = pl10.ActiveCallname
            row("Reputation") = pl10.Reputation
            row("ChipBall") = pl10.Chip_Ball
            row("SpecialStepOver") = pl10.Special_Step_Over
            row("CruyffTurn") = pl10.Cruyff_Turn
            row("OneFootedRoulette") = pl10.One_Footed_Roulette
            row("ClassicalRoulette") = pl10.Classical_Roulette
            row("SpecialCurling") = pl10.Special_Curling_Shot
            row("Attack_Level") = pl10.Attack_Level
            row("S21") = pl10.S21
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
            row("Untucked") = pl10.Untucked_shirt
            row("Tight_kit") = pl10.Tight_Kit

            ' Adding the row here, after every column is set, means a partially filled row never
            ' appears in the table.
            Main_Form.Table_Players_2010.Rows.Add(row)

        Next

    End Sub

    ''' <summary>
    ''' Decodes team records and their chant entries into Table_Teams_2010, one row per team, with
    ''' Index equal to the team's position.
    ''' </summary>
    Public Sub Lire_Teamname_OF2010()

        ' Cleared first so a reload replaces the previous teams.
        Main_Form.Table_Teams_2010.Clear()
        Dim Col As Integer()
        ' The name region is copied as one block sized for the maximum team count, then sliced per
        ' team below.
        ReDim Teams_Data_OF2010(NB_Max_Teams_OF_2010 * Data_TeamNames_Lenght_2010 - 1)
        System.Buffer.BlockCopy(src_OF2010, Offset_OF_TeamsNames_2010, Teams_Data_OF2010, 0, Teams_Data_OF2010.Length)

        ' ReDim takes the last index, so this array holds NB_Max_Teams_OF_2010 *
        ' Data_Chants_Lenght_2010 - 136 bytes, and the copy below takes exactly that many.
        ReDim Chants_Data_OF2010(NB_Max_Teams_OF_2010 * Data_Chants_Lenght_2010 - 136 - 1)
        System.Buffer.BlockCopy(src_OF2010, Offset_OF_Chants_2010, Chants_Data_OF2010, 0, Chants_Data_OF2010.Length)

        ' Only NB_Teams_OF_2010 teams are decoded, although both blocks were sized for
        ' NB_Max_Teams_OF_2010; the remaining bytes are copied but not turned into rows.
        For I As Integer = 0 To NB_Teams_OF_2010 - 1

            ' Team I's name record starts at I * Data_TeamNames_Lenght_2010 within
            ' Teams_Data_OF2010, not within the file, because the block was already copied from
            ' its file offset.
            ReDim nations_OF2010(I)(Data_TeamNames_Lenght_2010 - 1)
            System.Buffer.BlockCopy(Teams_Data_OF2010, Data_TeamNames_Lenght_2010 * I, nations_OF2010(I), 0, Data_TeamNames_Lenght_2010)
            team10.teamData = nations_OF2010(I)

            ' Only the first 4 bytes of each chant record are taken; for I = 2 they start at 2 *
            ' Data_Chants_Lenght_2010 in the chant block.
            ReDim other_OF2010(I)(3)
            System.Buffer.BlockCopy(Chants_Data_OF2010, Data_Chants_Lenght_2010 * I, other_OF2010(I), 0, 4)
            other10.OtherData = other_OF2010(I)

            'On enregistre les noms des teams dans un Datatable
            Trow = Main_Form.Table_Teams_2010.NewRow()
            ' Index is the loop position, while IDTeam is the identifier decoded from the record;
            ' the two need not match.
            Trow("Index") = I
            Trow("IDTeam") = team10.IDTeam
            Trow("TeamName1") = team10.TeamName
            Trow("TeamName_French") = team10.TeamName_French
            Trow("TeamName_German") = team10.TeamName_German
            Trow("TeamName_Italian") = team10.TeamName_Italian
            Trow("TeamName_Spanish") = team10.TeamName_Spanish
            Trow("TeamName_Japanese") = team10.TeamName_Japanese
            Trow("TeamName_Korean") = team10.TeamName_Korean
            Trow("TeamName_Chinese") = team10.TeamName_Chinese

            Trow("TeamName_USA") = team10.TeamName_USA
            Trow("TeamName_Polish") = team10.TeamName_Polish
            Trow("TeamName_Portugues") = team10.TeamName_Portugues
            Trow("TeamName_Mexican") = team10.TeamName_Mexican
            Trow("TeamName_Russian") = team10.TeamName_Russian
            Trow("TeamName_Greek") = team10.TeamName_Greek
            Trow("TeamName_Swedish") = team10.TeamName_Swedish
            Trow("TeamName_Dutch") = team10.TeamName_Dutch

            ' From here, columns not read from the name or chant records are filled with empty
            ' strings or 0 so every column has a value.
            Trow("TeamName2") = ""
            Trow("TeamAbrev") = team10.TeamAbrev

            Trow("Stadium") = team10.Stadium

            Trow("HomeStadium") = ""
            Trow("Built") = ""
            Trow("Capacity") = ""
            Trow("City") = ""
            Trow("HomeBall") = ""

            Trow("GKHomeLoc") = 0
            Trow("GKAwayLoc") = 0
            Trow("PlHomeLoc") = 0
            Trow("PlAwayLoc") = 0

            Trow("ActivGKHome") = 0
            Trow("ActivGKAway") = 0
            Trow("ActivPlHome") = 0
            Trow("ActivPlAway") = 0

            ' Colours are stored as their string form rather than as the decoded object.
            Trow("Color1") = team10.Color1.ToString
            Col = LireColor(team10.Color1.ToString)

            Trow("Color2") = team10.Color2.ToString
            Trow("Color3") = team10.Color3.ToString
            Trow("ActivChant") = team10.ActivChant

            ' The chant value comes from the 4-byte chant slice through other10, not from the team
            ' name record.
            Trow("Chants") = other10.Chant

            Trow("Flags") = 0
            Trow("SlotFlag") = 0
            Trow("ID_Kits") = 0
            Trow("ID_Rosters") = 0

            Trow("ActivID1") = 0
            Trow("ActivID22") = 0

            Trow("IDLogo") = team10.IDLogo
            Trow("ID3") = team10.ID3
            Trow("ID_Formation") = 0

            ' The row is added only after every column has been assigned, matching the player
            ' reader.
            Main_Form.Table_Teams_2010.Rows.Add(Trow)

        Next

    End Sub

End Module
