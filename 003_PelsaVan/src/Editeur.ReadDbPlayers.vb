' Loads the player database out of the unpacked data buffer Un04_dt04_Unz into the form's shared
' DataTable, with one row per player. The head of the buffer is read as an index of sections.
' Section 0, the player records, and section 1, the roster and number data, are copied into their
' own arrays, and their offsets are stored in form fields. Section 0 is then cut into 220-byte
' records, and each record is decoded through the shared pl10 object into a new row. After the
' loop the table is handed to the sorting, free-player and combo helpers, then bound to the grid.
' Un04_dt04_Unz and NB_Players_Max must already be set before the call.
#Region "Imports"

Imports System
Imports System.Data
Imports System.Windows.Forms

#End Region

Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended
#Region "Variables"

#End Region

    ''' <summary>
    ''' Rebuilds everything from scratch. The table and the listed combos are cleared first, so a
    ''' second load does not add duplicate rows or items.
    ''' </summary>
    Private Sub Read_data_players_DB()
        Dim fondplayer As Boolean = True

        'Afficher les progressbar
        ToolStripProgressBar1.Minimum = 0
        ' Value goes back to 0 here, while Maximum is set inside the loop once NB_Players_Max is
        ' known.
        ToolStripProgressBar1.Value = 0

        table.Clear()
        ComboSelec.Items.Clear()
        ComboBoxScanFaceFile.Items.Clear()
        ComboBoxSpecialFace.Items.Clear()
        ComboBoxSpecialHair.Items.Clear()
        ToolStripComboBox1.Items.Clear()

        ' The first UInt32 at offset 0 is the section count. Index entries start at offset 8 and
        ' are 12 bytes each: the position is at 8+12i and the size at 12+12i. For example, entry 1
        ' has its position at 0x14 and its size at 0x18.
        Dim Nb_Index04 As Integer = BitConverter.ToUInt32(Un04_dt04_Unz, &H0) 'Nb de section dans le data 04

        ' These arrays hold boxed UInt32 values, and later lines use them in arithmetic and ReDim
        ' through late binding. With a count below 2, the reads of entries 0 and 1 further down
        ' fail.
        Dim Index04_Sections_Pos(Nb_Index04 - 1) As Object
        Dim Index04_Sections_Taille(Nb_Index04 - 1) As Object

        For i As Integer = 0 To Nb_Index04 - 1 'Mets dans un tableau l'index 04
            Index04_Sections_Pos(i) = BitConverter.ToUInt32(Un04_dt04_Unz, &H8 + i * 12)
            Index04_Sections_Taille(i) = BitConverter.ToUInt32(Un04_dt04_Unz, &HC + i * 12)
        Next

        ' Copying section 0 into its own array makes the player records start at byte 0, so the
        ' loop can address record i simply as 220*i.
        Offset_DB_04_Players_2013 = Index04_Sections_Pos(0)
        ReDim Players_Data_2011(Index04_Sections_Taille(0) - 1)
        Buffer.BlockCopy(Un04_dt04_Unz, Offset_DB_04_Players_2013, Players_Data_2011, 0, Index04_Sections_Taille(0))
        ' Section 1 begins with a 4-byte value, then a 128-byte roster block, then the numbers.
        ' For example, if section 1 is at 0x1000, rosters start at 0x1004 and numbers at 0x1084.
        Offset_DB_04_Rosters_Numbers_2013 = Index04_Sections_Pos(1)
        Offset_DB_04_Rosters_2013 = Index04_Sections_Pos(1) + 4
        Offset_DB_04_Numbers_2013 = Offset_DB_04_Rosters_2013 + 128
        ' The whole of section 1 is copied, including its leading 4 bytes, so offsets inside
        ' Rosters_Numbers_Data_2011 are relative to Index04_Sections_Pos(1).
        ReDim Rosters_Numbers_Data_2011(Index04_Sections_Taille(1) - 1)
        Buffer.BlockCopy(Un04_dt04_Unz, Index04_Sections_Pos(1), Rosters_Numbers_Data_2011, 0, Index04_Sections_Taille(1))

        ' Each player is a fixed 220-byte record, so record 3 spans bytes 660 to 879. If section 0
        ' holds fewer than 220*NB_Players_Max bytes, BlockCopy throws once a record runs past the
        ' end.
        For i = 0 To NB_Players_Max - 1

            ToolStripProgressBar1.Maximum = NB_Players_Max
            ' An upper bound of 219 gives 220 bytes. Every player gets its own array in
            ' players_OF2011, separate from Players_Data_2011.
            ReDim players_OF2011(i)(219)
            Buffer.BlockCopy(Players_Data_2011, 220 * i, players_OF2011(i), 0, 220)
            ' A single pl10 instance is reused for every player. Its properties are read from
            ' whichever buffer was assigned last, so all reads for player i must happen before the
            ' next iteration reassigns it.
            pl10.playerData = players_OF2011(i)
            ' NewRow takes the table's schema. Each column name written below must already exist
            ' in table, or the assignment throws an ArgumentException.
            row = table.NewRow()

            row("Index") = i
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

            ' New rows start with no team slots: -1 marks an empty team index and a single space
            ' marks an empty shirt number.
            row("SelNat") = -1
            row("Team") = -1
            row("Other") = -1
            row("Classic") = -1 'Numéro sur le terrain
            row("NumeroClub") = " "
            row("NumeroSelNat") = " "
            row("NumeroClassic") = " " 'Numéro sur le terrain
            row("Boots") = pl10.Boot
            row("Gloves") = pl10.Gloves

            ' Every listed branch stores the same pl10.HairSlot. A FaceMode outside these four
            ' strings skips the assignment and leaves the column at its default.
            Select Case pl10.FaceMode
                Case "Default"
                    row("HairSlot") = pl10.HairSlot
                Case "Special"
                    Select Case pl10.HasLinkedHair
                        Case False
                            row("HairSlot") = pl10.HairSlot

                        Case True
                            row("HairSlot") = pl10.HairSlot

                    End Select
                Case "Build"
                    row("HairSlot") = pl10.HairSlot
                Case "Scan"
                    Select Case pl10.HasLinkedHair
                        Case False
                            row("HairSlot") = pl10.HairSlot
                        Case True
                            row("HairSlot") = pl10.HairSlot
                    End Select
            End Select

            ' As with HairSlot, all four FaceMode cases store pl10.FaceSlot, and any other mode
            ' leaves FaceSlot unset.
            Select Case pl10.FaceMode
                Case "Default"
                    row("FaceSlot") = pl10.FaceSlot
                Case "Special"
                    row("FaceSlot") = pl10.FaceSlot
                Case "Build"
                    row("FaceSlot") = pl10.FaceSlot
                Case "Scan"
                    row("FaceSlot") = pl10.FaceSlot
            End Select
            row("Activation") = pl10.Activation
            row("LinkingHair") = pl10.HasLinkedHair
            row("LinkingFace") = pl10.HasLinkedFace
            row("FaceMode") = pl10.FaceMode

            row("CRonaldoDribble") = pl10.CR7
            row("FlipFlapDribble") = pl10.FlipFlap
            row("PlayerType") = pl10.PlayedType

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
            row("SkinColor") = pl10.SkinColor
            row("SkinTexture") = pl10.SkinTexture
            ' These three columns take FirstID, FakeID and ActivationDefault, as written, even
            ' though the column names differ from the property names.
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
            row("B153_02") = pl10.B153_02
            row("B153_01") = pl10.B153_01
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
            ' The row is added only after all of its columns are filled, so a throw on any field
            ' leaves that player out of the table.
            table.Rows.Add(row)

            ' PerformStep advances the bar by its Step property, up to the Maximum set above.
            ToolStripProgressBar1.PerformStep()

        Next

        ' These calls come after the loop, so any use they make of table sees all NB_Players_Max
        ' rows.
        TriJoueursParIndex()
        AfficherFreePlayer()

        ChargerComboSpecialFaceHair()

        ' Setting SelectedIndex to 0 throws ArgumentOutOfRangeException if ComboBox1 has no items,
        ' and this method does not fill it.
        ComboBox1.SelectedIndex = 0     'Afficher dans la combobox le premier joueur de la base de données
        ' The table is bound to the grid last, after all rows are added and the helpers above have
        ' run.
        DataGridView10.DataSource = table
    End Sub

End Class
