' Reads a whole binary edit file into the shared byte array src_OF2009, rejects it when its size
' differs from OF2009_Lenght, and otherwise rebuilds the 2009 player and team DataTables on the
' main form from it. Both readers cut fixed-length records out of a buffer at a start offset plus
' index times record length. Each keeps every slice in a shared jagged array, assigns it to a
' single reused object (pl09 or team09) and copies that object's properties into a new row. The
' readers need src_OF2009 to be loaded and size-checked first, and each clears its table before
' filling it.
Imports System.IO

Module PES2009_OF2


#Region "Options"


#Region "MODULES VARIABLES"
    ''' <summary>
    ''' Module-level rows reused by the readers; each holds only the row being built and is replaced
    ''' by NewRow on every iteration.
    ''' </summary>
    Dim row As DataRow
    Dim Trow As DataRow
#End Region

#Region "Load"
    Public Sub Charger_OF2009(filename As String)
        ' src_OF2009 is overwritten before the size check, so after a rejected file it holds the
        ' rejected bytes while both tables keep their previous rows.
        src_OF2009 = File.ReadAllBytes(filename)
        Dim file_lngth As String = src_OF2009.Length


        ' A file whose byte count differs from the expected total is logged and reported in two
        ' dialogs, and neither reader runs.
        If file_lngth <> OF2009_Lenght Then
            Parametres_Generaux.MyLog.Write("Wrong file loaded", cLog.LEVEL._ERROR)
            MessageBox.Show("WRONG FILE" & vbLf & "The file is corrupted or open [PC] " & Original_OF_Name_2009, "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Error)
            MsgBox("The file should have : " & (OF2009_Lenght & " octets"))
            Exit Sub
        End If

        ' Both readers slice only src_OF2009, which is why they run only after the size check has
        ' passed.
        Read_data_players_OF2009()
        Read_data_teams_OF2009()

    End Sub

    Public Sub Read_data_players_OF2009()
        Dim cpt As Integer


        ' Clearing first makes a repeated load replace the previous rows instead of appending
        ' duplicates.
        Parametres_Generaux.Main_Form.Table_Players_2009.Clear()

        ' Record cpt begins at Offset_OF_Players_2009 + Data_Players_Lenght_2009 * cpt; for cpt =
        ' 3 that is three whole records past the start of the player block.
        For cpt = 0 To NB_Max_Players_OF2009 - 1

            ' ReDim gives each index its own fresh array of exactly one record's length, so the
            ' slice kept in players_OF2009(cpt) is not shared with other indices.
            ReDim players_OF2009(cpt)(Data_Players_Lenght_2009 - 1)
            Buffer.BlockCopy(src_OF2009, (Offset_OF_Players_2009 + Data_Players_Lenght_2009 * cpt), players_OF2009(cpt), 0, Data_Players_Lenght_2009)
            ' pl09 is one shared object whose properties reflect only the record just assigned, so
            ' every column must be read from it before the next iteration reassigns playerData.
            pl09.playerData = players_OF2009(cpt)

            row = Parametres_Generaux.Main_Form.Table_Players_2009.NewRow()


            row("Index") = cpt
            row("PlayerID") = pl09.PlayedID
            row("Nom") = pl09.PlayerName
            row("NomDos") = pl09.ShirtName
            row("Commentaire") = pl09.CallName
            row("EspacementLettre") = pl09.Spacing
            row("Nationalite") = pl09.Nationality
            row("Age") = pl09.Age
            row("Taille") = pl09.Height
            row("Poids") = pl09.Weight
            row("PiedFort") = pl09.StrongerFoot
            row("FrequenceBlessure") = pl09.Injury
            row("TypedeProgression") = pl09.GrowthType
            row("MouvDribble") = pl09.DribblingStyle
            row("CoupFranc") = pl09.FreeKickStyle
            row("TirauBut") = pl09.PenaltyKickStyle
            row("Degagement") = pl09.DropKickStyle
            row("Danseapresbut1") = pl09.GoalCelebration1
            row("Danseapresbut2") = pl09.GoalCelebration2
            row("Coteprefere") = pl09.FavouredSide
            row("Positionenregistree") = pl09.Registered
            row("AV") = pl09.CF
            row("SA") = pl09.SS
            row("AI") = pl09.WF
            row("MO") = pl09.AMF
            row("ML") = pl09.SMF
            row("MC") = pl09.CMF
            row("AL") = pl09.WB
            row("MdF") = pl09.DMF
            row("AR") = pl09.SB
            row("SAC") = pl09.CB
            row("LAC") = pl09.CWP
            row("GB") = pl09.GK
            row("Attaque") = pl09.Attack
            row("Defense") = pl09.Defence
            row("Equilibre") = pl09.BodyBalance
            row("VitesseMaximum") = pl09.TopSpeed
            row("ConditionPhysique") = pl09.Stamina
            row("Acceleration") = pl09.Acceleration
            row("Reaction") = pl09.Response
            row("Agilite") = pl09.Agility
            row("PrDribble") = pl09.DribbleAcc
            row("VtDribble") = pl09.DribbleSpeed
            row("PrPasseCourte") = pl09.ShortPassAcc
            row("VtPasseCourte") = pl09.ShortPassSpeed
            row("PrPasseLongue") = pl09.LongPassAcc
            row("VtPasseLongue") = pl09.LongPassSpeed
            row("PrecisionTir") = pl09.ShootAcc
            row("PuissanceTir") = pl09.ShootPower
            row("TechniqueTir") = pl09.ShootTechnique
            row("PrecisionCF") = pl09.FKAcc
            row("Effet") = pl09.Swerve
            row("Tete") = pl09.Header
            row("Detente") = pl09.Jump
            row("Technique") = pl09.Technique
            row("Agressivite") = pl09.Aggression
            row("Mental") = pl09.Mentality
            row("TechniqueGardien") = pl09.GKSkill
            row("Jeud'equipe") = pl09.TeamWork
            row("Endurance") = pl09.ConditionFitness
            row("PrPiedFaible") = pl09.WeakFootAcc
            row("FrPiedFaible") = pl09.WeakFootFreq
            row("Dribble") = pl09.Dribbling
            row("Garderleballonendribble") = pl09.TacticalDribbling
            row("Placement") = pl09.Positionning
            row("Reflexe") = pl09.Reaction
            row("Leader") = pl09.Playmaking
            row("Passeur") = pl09.Passing
            row("Buteur") = pl09.Scoring
            row("Buteur1contre1") = pl09.Shot1on1
            row("Joueurdepointe") = pl09.PostPlayer
            row("Lignes") = pl09.DFPositionning
            row("Tiraucentre") = pl09.ShootFromDistance
            row("Cote") = pl09.Side
            row("Centre") = pl09.Centre
            row("Penalty") = pl09.Penalties

            row("Passesanscontrole") = pl09.OneTouchPass
            row("Exterieur") = pl09.OutsideOfTheBoot
            row("Marquage") = pl09.Marking
            row("TacleGlisse") = pl09.SlidingTackle
            row("Couverture") = pl09.Covering
            row("Defenseenligne") = pl09.DFControl
            row("Gardiensurpenalty") = pl09.PenaltyStopper
            row("Gardien1contre1") = pl09.Stopper1on1
            row("ToucheLongue") = pl09.LongThrow
            ' These five columns are not taken from the record: the three link columns start at -1
            ' and the two shirt-number columns at a single space.
            row("SelNat") = -1
            row("Team") = -1
            row("Other") = -1
            row("NumeroClub") = " "
            row("NumeroSelNat") = " "
            row("Boots") = pl09.Boot
            row("Gloves") = pl09.Gloves
            row("FaceSlot") = pl09.FaceSlot
            row("HairSlot") = pl09.HairSlot
            row("Activation") = pl09.Activation
            row("LinkingHair") = pl09.HasLinkedHair
            row("LinkingFace") = pl09.HasLinkedFace
            row("FaceMode") = pl09.FaceMode

            row("CRonaldoDribble") = pl09.CR7
            row("FlipFlapDribble") = pl09.FlipFlap

            row("PlayerType") = pl09.PlayedType

            row("FBR") = pl09.FriendshipBraceletRight
            row("CFBR") = pl09.FriendshipBraceletRightColour
            row("FBL") = pl09.FriendshipBraceletLeft
            row("CFBL") = pl09.FriendshipBraceletLeftColour
            row("WBR") = pl09.WristbandRight
            row("CWBR") = pl09.WristbandRightColour
            row("WBL") = pl09.WristbandLeft
            row("CWBL") = pl09.WristbandLeftColour
            row("UnderShort") = pl09.Undershorts
            row("ColorUnderShort") = pl09.UndershortsColour
            row("Tape") = pl09.Tape
            row("UniformSocks") = pl09.UniformSocks
            row("UniformSleeves") = pl09.UniformSleeves
            row("SkinColor") = pl09.SkinColor
            row("SkinTexture") = pl09.SkinTexture

            row("FaceKitserver") = pl09.FirstID
            row("HairKitserver") = pl09.FakeID
            row("BootKitserver") = pl09.ActivationDefault

            row("ActiveCallname") = pl09.ActiveCallname

            row("Reputation") = pl09.Reputation
            row("ChipBall") = pl09.Chip_Ball
            row("SpecialStepOver") = pl09.Special_Step_Over
            row("CruyffTurn") = pl09.Cruyff_Turn
            row("OneFootedRoulette") = pl09.One_Footed_Roulette
            row("ClassicalRoulette") = pl09.Classical_Roulette
            row("SpecialCurling") = pl09.Special_Curling_Shot


            ' Rows are added one at a time in index order after the table was cleared, so the
            ' Index column equals each row's position in the table.
            Parametres_Generaux.Main_Form.Table_Players_2009.Rows.Add(row)
        Next
    End Sub

    Public Sub Read_data_teams_OF2009()
        Dim cpt As Integer

        Parametres_Generaux.Main_Form.Table_Teams_2009.Clear()

        ' The whole team-name block, NB_Max_Teams_OF2009 records long, is copied in one call, even
        ' though the loop below turns only the first NB_Teams_OF2009 records into rows.
        ReDim Teams_Data_2009(NB_Max_Teams_OF2009 * Data_TeamNames_Lenght_2009 - 1)
        Buffer.BlockCopy(src_OF2009, Offset_OF_TeamsNames_2009, Teams_Data_2009, 0, Teams_Data_2009.Length)


        For cpt = 0 To NB_Teams_OF2009 - 1
            ReDim nations_OF2009(cpt)(Data_TeamNames_Lenght_2009 - 1)
            ' This offset is relative to Teams_Data_2009, not to the file, because the block was
            ' already copied out from Offset_OF_TeamsNames_2009; record 2 starts two record
            ' lengths in.
            Buffer.BlockCopy(Teams_Data_2009, (Data_TeamNames_Lenght_2009 * cpt), nations_OF2009(cpt), 0, Data_TeamNames_Lenght_2009)
            team09.teamData = nations_OF2009(cpt)


            Trow = Parametres_Generaux.Main_Form.Table_Teams_2009.NewRow()

            Trow("Index") = cpt
            Trow("IDTeam") = team09.IDTeam
            Trow("TeamName1") = team09.TeamName
            ' Columns with no counterpart in the team-name record are filled with empty strings or
            ' zeros instead of record data.
            Trow("TeamName2") = ""
            Trow("TeamAbrev") = team09.TeamAbrev
            Trow("Stadium") = team09.Stadium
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

            ' The three colours are stored as their ToString text rather than as raw values.
            Trow("Color1") = team09.Color1.ToString
            Trow("Color2") = team09.Color2.ToString
            Trow("Color3") = team09.Color3.ToString
            Trow("ActivChant") = team09.ActivChant

            Trow("Chants") = 0

            Trow("Flags") = 0
            Trow("SlotFlag") = 0


            Parametres_Generaux.Main_Form.Table_Teams_2009.Rows.Add(Trow)

        Next


    End Sub

#End Region
    


#End Region


End Module
