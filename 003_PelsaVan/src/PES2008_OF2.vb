Imports System.IO

''' <summary>
''' Loads the 2008 edit file into src_OF2008 and fills Table_Players_2008 and Table_Teams_2008,
''' as PES2009_OF2 does for 2009. The 2008 layout is the 2009 one (Parametres_2008).
''' </summary>
Module PES2008_OF2

    ''' <summary>
    ''' Module-level row shared by every pass of Read_data_players_OF2008. Each pass points it at a
    ''' fresh NewRow before filling it, so a row already added to Table_Players_2008 is never
    ''' written again through this field.
    ''' </summary>
    Dim row As DataRow
    ''' <summary>
    ''' Used the same way as row, for Read_data_teams_OF2008 and Table_Teams_2008.
    ''' </summary>
    Dim Trow As DataRow

    ''' <summary>
    ''' A file of any other size than OF2008_Lenght is refused before any table is touched.
    ''' </summary>
    Public Sub Charger_OF2008(filename As String)
        ' The whole file goes into src_OF2008 before its size is checked. A refused file therefore
        ' still replaces the bytes held there, while both tables keep the rows of the last
        ' accepted load.
        src_OF2008 = File.ReadAllBytes(filename)

        ' The match must be exact, so one byte more or fewer is refused. The readers below take
        ' every record from fixed offsets in src_OF2008 and do no bounds check of their own.
        If src_OF2008.Length <> OF2008_Lenght Then
            ' The failure is logged first and then shown as two dialogs in turn: the error, then
            ' the expected size in bytes.
            Parametres_Generaux.MyLog.Write("Wrong file loaded", cLog.LEVEL._ERROR)
            MessageBox.Show("WRONG FILE" & vbLf & "The file is corrupted or open [PC] " & Original_OF_Name_2008, "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Error)
            MsgBox("The file should have : " & (OF2008_Lenght & " octets"))
            Exit Sub
        End If

        ' Each reader clears its own table and reads only src_OF2008, so the order of these two
        ' calls does not change either result.
        Read_data_players_OF2008()
        Read_data_teams_OF2008()

    End Sub

    ''' <summary>
    ''' Reads whatever src_OF2008 holds, so it needs a file already loaded by Charger_OF2008. Record
    ''' cpt is the slice of Data_Players_Lenght_2008 bytes that starts at Offset_OF_Players_2008 +
    ''' cpt × Data_Players_Lenght_2008. For example, record 3 starts three record lengths past
    ''' Offset_OF_Players_2008.
    ''' </summary>
    Public Sub Read_data_players_OF2008()

        ' Clearing first keeps a reload from adding a second set of rows after the first.
        Parametres_Generaux.Main_Form.Table_Players_2008.Clear()

        ' Every slot, empty or not, becomes a row. The table ends with NB_Max_Players_OF2008 rows,
        ' and each row's position equals its slot number.
        For cpt As Integer = 0 To NB_Max_Players_OF2008 - 1

            ' ReDim gives element cpt a new zeroed array on each pass, so every record keeps its
            ' own buffer. players_OF2008 must already have an element at index cpt.
            ReDim players_OF2008(cpt)(Data_Players_Lenght_2008 - 1)
            Buffer.BlockCopy(src_OF2008, Offset_OF_Players_2008 + Data_Players_Lenght_2008 * cpt, players_OF2008(cpt), 0, Data_Players_Lenght_2008)
            ' The pl08 properties read below decode whatever record was assigned here, so this
            ' line must come before any of them.
            pl08.playerData = players_OF2008(cpt)

            row = Parametres_Generaux.Main_Form.Table_Players_2008.NewRow()

            ' Index stores the slot position, which leads back to the record's place in the file.
            ' PlayerID is a separate value decoded from the record itself.
            row("Index") = cpt
            row("PlayerID") = pl08.PlayedID
            row("Nom") = pl08.PlayerName
            row("NomDos") = pl08.ShirtName
            row("Commentaire") = pl08.CallName
            row("EspacementLettre") = pl08.Spacing
            row("Nationalite") = pl08.Nationality
            row("Age") = pl08.Age
            row("Taille") = pl08.Height
            row("Poids") = pl08.Weight
            row("PiedFort") = pl08.StrongerFoot
            row("FrequenceBlessure") = pl08.Injury
            row("TypedeProgression") = pl08.GrowthType
            row("MouvDribble") = pl08.DribblingStyle
            row("CoupFranc") = pl08.FreeKickStyle
            row("TirauBut") = pl08.PenaltyKickStyle
            row("Degagement") = pl08.DropKickStyle
            row("Danseapresbut1") = pl08.GoalCelebration1
            row("Danseapresbut2") = pl08.GoalCelebration2
            row("Coteprefere") = pl08.FavouredSide
            row("Positionenregistree") = pl08.Registered
            row("AV") = pl08.CF
            row("SA") = pl08.SS
            row("AI") = pl08.WF
            row("MO") = pl08.AMF
            row("ML") = pl08.SMF
            row("MC") = pl08.CMF
            row("AL") = pl08.WB
            row("MdF") = pl08.DMF
            row("AR") = pl08.SB
            row("SAC") = pl08.CB
            row("LAC") = pl08.CWP
            row("GB") = pl08.GK
            row("Attaque") = pl08.Attack
            row("Defense") = pl08.Defence
            row("Equilibre") = pl08.BodyBalance
            row("VitesseMaximum") = pl08.TopSpeed
            row("ConditionPhysique") = pl08.Stamina
            row("Acceleration") = pl08.Acceleration
            row("Reaction") = pl08.Response
            row("Agilite") = pl08.Agility
            row("PrDribble") = pl08.DribbleAcc
            row("VtDribble") = pl08.DribbleSpeed
            row("PrPasseCourte") = pl08.ShortPassAcc
            row("VtPasseCourte") = pl08.ShortPassSpeed
            row("PrPasseLongue") = pl08.LongPassAcc
            row("VtPasseLongue") = pl08.LongPassSpeed
            row("PrecisionTir") = pl08.ShootAcc
            row("PuissanceTir") = pl08.ShootPower
            row("TechniqueTir") = pl08.ShootTechnique
            row("PrecisionCF") = pl08.FKAcc
            row("Effet") = pl08.Swerve
            row("Tete") = pl08.Header
            row("Detente") = pl08.Jump
            row("Technique") = pl08.Technique
            row("Agressivite") = pl08.Aggression
            row("Mental") = pl08.Mentality
            row("TechniqueGardien") = pl08.GKSkill
            row("Jeud'equipe") = pl08.TeamWork
            row("Endurance") = pl08.ConditionFitness
            row("PrPiedFaible") = pl08.WeakFootAcc
            row("FrPiedFaible") = pl08.WeakFootFreq
            row("Dribble") = pl08.Dribbling
            row("Garderleballonendribble") = pl08.TacticalDribbling
            row("Placement") = pl08.Positionning
            row("Reflexe") = pl08.Reaction
            row("Leader") = pl08.Playmaking
            row("Passeur") = pl08.Passing
            row("Buteur") = pl08.Scoring
            row("Buteur1contre1") = pl08.Shot1on1
            row("Joueurdepointe") = pl08.PostPlayer
            row("Lignes") = pl08.DFPositionning
            row("Tiraucentre") = pl08.ShootFromDistance
            row("Cote") = pl08.Side
            row("Centre") = pl08.Centre
            row("Penalty") = pl08.Penalties
            row("Passesanscontrole") = pl08.OneTouchPass
            row("Exterieur") = pl08.OutsideOfTheBoot
            row("Marquage") = pl08.Marking
            row("TacleGlisse") = pl08.SlidingTackle
            row("Couverture") = pl08.Covering
            row("Defenseenligne") = pl08.DFControl
            row("Gardiensurpenalty") = pl08.PenaltyStopper
            row("Gardien1contre1") = pl08.Stopper1on1
            row("ToucheLongue") = pl08.LongThrow
            ' These five columns are not taken from the record. The three link columns get -1 and
            ' the two number columns get a single space.
            row("SelNat") = -1
            row("Team") = -1
            row("Other") = -1
            row("NumeroClub") = " "
            row("NumeroSelNat") = " "
            row("Boots") = pl08.Boot
            row("Gloves") = pl08.Gloves
            row("FaceSlot") = pl08.FaceSlot
            row("HairSlot") = pl08.HairSlot
            row("Activation") = pl08.Activation
            row("LinkingHair") = pl08.HasLinkedHair
            row("LinkingFace") = pl08.HasLinkedFace
            row("FaceMode") = pl08.FaceMode
            row("CRonaldoDribble") = pl08.CR7
            row("FlipFlapDribble") = pl08.FlipFlap
            row("PlayerType") = pl08.PlayedType
            row("FBR") = pl08.FriendshipBraceletRight
            row("CFBR") = pl08.FriendshipBraceletRightColour
            row("FBL") = pl08.FriendshipBraceletLeft
            row("CFBL") = pl08.FriendshipBraceletLeftColour
            row("WBR") = pl08.WristbandRight
            row("CWBR") = pl08.WristbandRightColour
            row("WBL") = pl08.WristbandLeft
            row("CWBL") = pl08.WristbandLeftColour
            row("UnderShort") = pl08.Undershorts
            row("ColorUnderShort") = pl08.UndershortsColour
            row("Tape") = pl08.Tape
            row("UniformSocks") = pl08.UniformSocks
            row("UniformSleeves") = pl08.UniformSleeves
            row("SkinColor") = pl08.SkinColor
            row("SkinTexture") = pl08.SkinTexture
            ' The three Kitserver columns are filled from FirstID, FakeID and ActivationDefault,
            ' not from properties of matching names.
            row("FaceKitserver") = pl08.FirstID
            row("HairKitserver") = pl08.FakeID
            row("BootKitserver") = pl08.ActivationDefault
            row("ActiveCallname") = pl08.ActiveCallname

            ' The row joins the table only after every column above has been set.
            Parametres_Generaux.Main_Form.Table_Players_2008.Rows.Add(row)
        Next
    End Sub

    ''' <summary>
    ''' The whole team block is copied once into Teams_Data_2008, and each team is then sliced from
    ''' that copy. For example, team 5 is the Data_TeamNames_Lenght_2008 bytes at 5 ×
    ''' Data_TeamNames_Lenght_2008 in the copy, which is Offset_OF_TeamsNames_2008 plus that amount
    ''' in the file.
    ''' </summary>
    Public Sub Read_data_teams_OF2008()

        Parametres_Generaux.Main_Form.Table_Teams_2008.Clear()

        ' The buffer is sized for NB_Max_Teams_OF2008 records, but the loop below turns only the
        ' first NB_Teams_OF2008 of them into rows. ReDim without Preserve starts it zeroed on each
        ' call.
        ReDim Teams_Data_2008(NB_Max_Teams_OF2008 * Data_TeamNames_Lenght_2008 - 1)
        Buffer.BlockCopy(src_OF2008, Offset_OF_TeamsNames_2008, Teams_Data_2008, 0, Teams_Data_2008.Length)

        For cpt As Integer = 0 To NB_Teams_OF2008 - 1
            ReDim nations_OF2008(cpt)(Data_TeamNames_Lenght_2008 - 1)
            ' Offsets here count from the start of Teams_Data_2008, not from the start of
            ' src_OF2008.
            Buffer.BlockCopy(Teams_Data_2008, Data_TeamNames_Lenght_2008 * cpt, nations_OF2008(cpt), 0, Data_TeamNames_Lenght_2008)
            team08.teamData = nations_OF2008(cpt)

            Trow = Parametres_Generaux.Main_Form.Table_Teams_2008.NewRow()

            Trow("Index") = cpt
            Trow("IDTeam") = team08.IDTeam
            Trow("TeamName1") = team08.TeamName
            ' Columns with no source in this record get fixed empty strings or zeros, not values
            ' read from the file.
            Trow("TeamName2") = ""
            Trow("TeamAbrev") = team08.TeamAbrev
            Trow("Stadium") = team08.Stadium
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
            ' The three colour values are stored as their text form, not as numbers.
            Trow("Color1") = team08.Color1.ToString
            Trow("Color2") = team08.Color2.ToString
            Trow("Color3") = team08.Color3.ToString
            Trow("ActivChant") = team08.ActivChant
            Trow("Chants") = 0
            Trow("Flags") = 0
            Trow("SlotFlag") = 0

            Parametres_Generaux.Main_Form.Table_Teams_2008.Rows.Add(Trow)
        Next

    End Sub

End Module
