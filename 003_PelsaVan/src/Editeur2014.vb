' Turns on the editing controls once a database is loaded, then writes the edited data back when
' the user saves. The save handler runs a fixed series of save routines. Save_Players_04 turns
' every row of `table` into a 220-byte player record through `pl10` and gathers the records in
' Players_Data_2011. It places that block into the decompressed section Un04_dt04_Unz,
' recompresses the whole section and overwrites its slot in the dt04 file. It opens Stream_dt04
' for that write, and the click handler closes it after the remaining saves.
Imports System.IO

Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' Called once a database is loaded. It unlocks the database editing controls, disables the OF2
    ''' open and save items, and gives each selector a starting choice. ComboLST1 and ComboLST2 need
    ''' at least 10 and 11 items, otherwise setting SelectedIndex throws
    ''' ArgumentOutOfRangeException.
    ''' </summary>
    Private Sub Initialisation_DB()
        SaveToolStripMenuItem1.Enabled = True
        TabControlPlayers.Enabled = True
        TabControl2.Enabled = True
        ListPlayer.Enabled = True
        ToolStripTextRecherche.Enabled = True
        ComboBox1.Enabled = True
        BtnSave1.Enabled = True
        ' The OF2 file commands stay off while a database is being edited, so only the database
        ' save path at SaveToolStripMenuItem1 is active.
        OpenOF2_ToolStripMenuItem.Enabled = False
        SaveToolStripMenuItem.Enabled = False
        SaveAsToolStripMenuItem.Enabled = False
        RadioButton4.Checked = True
        ImportExportcsvFilesToolStripMenuItem.Enabled = True
        ComboLST1.SelectedIndex = 9
        ComboLST2.SelectedIndex = 10
        ' ChargerFaceScan runs before the statistics selectors below get their starting indexes.
        ChargerFaceScan()
        ' Selects the last team entry. If the list is empty, Count - 1 is -1, which clears the
        ' selection instead of throwing.
        CBoxStatTeam.SelectedIndex = CBoxStatTeam.Items.Count - 1
        CBoxStatPoste.SelectedIndex = 0
        CBoxStats.SelectedIndex = 0
        CBoxMethode.SelectedIndex = 2
        CBoxSpecAbility.SelectedIndex = 0
        ComboBoxCAPTeam.SelectedIndex = 2
        ComboBox30.SelectedIndex = 0
    End Sub

''' <summary>
''' Runs the save routines in this order. An exception in any of them leaves the handler, so the
''' later routines, the stream close and the confirmation message are skipped.
''' </summary>
Private Sub SaveToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles SaveToolStripMenuItem1.Click

    Save_Rosters_Numbers_DB()
    Save_Players_04()
    Save_Teamname_11()
    Save_kits_13()
    Save_Formations_10()
    Save_Stadiums_DB()
    Save_Boots_DB()
    Save_Balls_DB()
    ' Stream_dt04 is the stream that Save_Players_04 opened for its write. Closing it here, after
    ' all the save routines, flushes the player section to disk and releases the file.
    Stream_dt04.Close()
    MessageBox.Show("Database Saved !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
End Sub

''' <summary>
''' Rebuilds the player section of the dt04 file from `table`. Each record is updated in place, so
''' bytes that no setter touches keep their loaded values. The section is then compressed and
''' written to its fixed slot.
''' </summary>
Private Sub Save_Players_04()

    ToolStripProgressBar1.Minimum = 0
    ToolStripProgressBar1.Value = 0

    ' Row i of `table` maps to record i at byte 220 * i. For example, i = 3 covers bytes 660 to
    ' 879. `table` needs at least NB_Players_Max rows, and Players_Data_2011 at least 220 *
    ' NB_Players_Max bytes.
    For i As Integer = 0 To NB_Players_Max - 1
        ' Set on every pass, but always to the same value, so the bar runs from 0 to
        ' NB_Players_Max.
        ToolStripProgressBar1.Maximum = NB_Players_Max
        'Player Data 2010 :
        Players_OF2011(i) = New Byte(219) {}
        ' Starts from the record's current bytes, so fields without a setter below are written
        ' back unchanged.
        Buffer.BlockCopy(Players_Data_2011, 220 * i, Players_OF2011(i), 0, 220)

        ' The record array is handed to pl10 before any field is set. The block copy at the end of
        ' the loop reads Players_OF2011(i) back into the shared buffer.
        pl10.playerData = players_OF2011(i)
        ' Columns are read by their French names. Each CInt, CStr or CBool conversion throws if a
        ' cell holds DBNull or text that cannot be converted.
        pl10.PlayedID = CInt(table.Rows(i).Item("PlayerID"))
        pl10.PlayerName = CStr(table.Rows(i).Item("Nom"))
        pl10.ShirtName = CStr(table.Rows(i).Item("NomDos"))
        pl10.Spacing = CInt(table.Rows(i).Item("EspacementLettre"))
        pl10.Nationality = CInt(table.Rows(i).Item("Nationalite"))
        pl10.Age = CInt(table.Rows(i).Item("Age"))
        pl10.Height = CInt(table.Rows(i).Item("Taille"))
        pl10.Weight = CInt(table.Rows(i).Item("Poids"))
        pl10.StrongerFoot = CStr(table.Rows(i).Item("PiedFort"))
        pl10.Injury = CStr(table.Rows(i).Item("FrequenceBlessure"))
        pl10.GrowthType = CInt(table.Rows(i).Item("TypedeProgression"))
        pl10.DribblingStyle = CInt(table.Rows(i).Item("MouvDribble"))
        pl10.FreeKickStyle = CInt(table.Rows(i).Item("CoupFranc"))
        pl10.PenaltyKickStyle = CInt(table.Rows(i).Item("TirauBut"))
        pl10.DropKickStyle = CInt(table.Rows(i).Item("Degagement"))
        pl10.GoalCelebration1 = CInt(table.Rows(i).Item("Danseapresbut1"))
        pl10.GoalCelebration2 = CInt(table.Rows(i).Item("Danseapresbut2"))
        pl10.FavouredSide = CStr(table.Rows(i).Item("Coteprefere"))
        pl10.Registered = CStr(table.Rows(i).Item("Positionenregistree"))
        ' The twelve playable-position flags, one per position column.
        pl10.CF = CBool(table.Rows(i).Item("AV"))
        pl10.SS = CBool(table.Rows(i).Item("SA"))
        pl10.WF = CBool(table.Rows(i).Item("AI"))
        pl10.AMF = CBool(table.Rows(i).Item("MO"))
        pl10.SMF = CBool(table.Rows(i).Item("ML"))
        pl10.CMF = CBool(table.Rows(i).Item("MC"))
        pl10.WB = CBool(table.Rows(i).Item("AL"))
        pl10.DMF = CBool(table.Rows(i).Item("MdF"))
        pl10.SB = CBool(table.Rows(i).Item("AR"))
        pl10.CB = CBool(table.Rows(i).Item("SAC"))
        pl10.CWP = CBool(table.Rows(i).Item("LAC"))
        pl10.GK = CBool(table.Rows(i).Item("GB"))
        pl10.Attack = CInt(table.Rows(i).Item("Attaque"))
        pl10.Defence = CInt(table.Rows(i).Item("Defense"))
        pl10.BodyBalance = CInt(table.Rows(i).Item("Equilibre"))
        pl10.TopSpeed = CInt(table.Rows(i).Item("VitesseMaximum"))
        pl10.Stamina = CInt(table.Rows(i).Item("ConditionPhysique"))
        pl10.Acceleration = CInt(table.Rows(i).Item("Acceleration"))
        pl10.Response = CInt(table.Rows(i).Item("Reaction"))
        pl10.Agility = CInt(table.Rows(i).Item("Agilite"))
        pl10.DribbleAcc = CInt(table.Rows(i).Item("PrDribble"))
        pl10.DribbleSpeed = CInt(table.Rows(i).Item("VtDribble"))
        pl10.ShortPassAcc = CInt(table.Rows(i).Item("PrPasseCourte"))
        pl10.ShortPassSpeed = CInt(table.Rows(i).Item("VtPasseCourte"))
        pl10.LongPassAcc = CInt(table.Rows(i).Item("PrPasseLongue"))
        pl10.LongPassSpeed = CInt(table.Rows(i).Item("VtPasseLongue"))
        pl10.ShootAcc = CInt(table.Rows(i).Item("PrecisionTir"))
        pl10.ShootPower = CInt(table.Rows(i).Item("PuissanceTir"))
        pl10.ShootTechnique = CInt(table.Rows(i).Item("TechniqueTir"))
        pl10.FKAcc = CInt(table.Rows(i).Item("PrecisionCF"))
        pl10.Swerve = CInt(table.Rows(i).Item("Effet"))
        pl10.Header = CInt(table.Rows(i).Item("Tete"))
        pl10.Jump = CInt(table.Rows(i).Item("Detente"))
        pl10.Technique = CInt(table.Rows(i).Item("Technique"))
        pl10.Aggression = CInt(table.Rows(i).Item("Agressivite"))
        pl10.Mentality = CInt(table.Rows(i).Item("Mental"))
        pl10.GKSkill = CInt(table.Rows(i).Item("TechniqueGardien"))
        pl10.TeamWork = CInt(table.Rows(i).Item("Jeud'equipe"))
        pl10.ConditionFitness = CInt(table.Rows(i).Item("Endurance"))
        pl10.WeakFootAcc = CInt(table.Rows(i).Item("PrPiedFaible"))
        pl10.WeakFootFreq = CInt(table.Rows(i).Item("FrPiedFaible"))
        pl10.Dribbling = CBool(table.Rows(i).Item("Dribble"))
        pl10.TacticalDribbling = CBool(table.Rows(i).Item("Garderleballonendribble"))
        pl10.Positionning = CBool(table.Rows(i).Item("Placement"))
        pl10.Reaction = CBool(table.Rows(i).Item("Reflexe"))
        pl10.Playmaking = CBool(table.Rows(i).Item("Leader"))
        pl10.Passing = CBool(table.Rows(i).Item("Passeur"))
        pl10.Scoring = CBool(table.Rows(i).Item("Buteur"))
        pl10.Shot1on1 = CBool(table.Rows(i).Item("Buteur1contre1"))
        pl10.PostPlayer = CBool(table.Rows(i).Item("Joueurdepointe"))
        pl10.DFPositionning = CBool(table.Rows(i).Item("Lignes"))
        pl10.ShootFromDistance = CBool(table.Rows(i).Item("Tiraucentre"))
        pl10.Side = CBool(table.Rows(i).Item("Cote"))
        pl10.Centre = CBool(table.Rows(i).Item("Centre"))
        pl10.Penalties = CBool(table.Rows(i).Item("Penalty"))
        pl10.OneTouchPass = CBool(table.Rows(i).Item("Passesanscontrole"))
        pl10.OutsideOfTheBoot = CBool(table.Rows(i).Item("Exterieur"))
        pl10.Marking = CBool(table.Rows(i).Item("Marquage"))
        pl10.SlidingTackle = CBool(table.Rows(i).Item("TacleGlisse"))
        pl10.Covering = CBool(table.Rows(i).Item("Couverture"))
        pl10.DFControl = CBool(table.Rows(i).Item("Defenseenligne"))
        pl10.PenaltyStopper = CBool(table.Rows(i).Item("Gardiensurpenalty"))
        pl10.Stopper1on1 = CBool(table.Rows(i).Item("Gardien1contre1"))
        pl10.LongThrow = CBool(table.Rows(i).Item("ToucheLongue"))
        ' P01 to P21 are copied one to one from the columns of the same names.
        pl10.P01 = CBool(table.Rows(i).Item("P01"))
        pl10.P02 = CBool(table.Rows(i).Item("P02"))
        pl10.P03 = CBool(table.Rows(i).Item("P03"))
        pl10.P04 = CBool(table.Rows(i).Item("P04"))
        pl10.P05 = CBool(table.Rows(i).Item("P05"))
        pl10.P06 = CBool(table.Rows(i).Item("P06"))
        pl10.P07 = CBool(table.Rows(i).Item("P07"))
        pl10.P08 = CBool(table.Rows(i).Item("P08"))
        pl10.P09 = CBool(table.Rows(i).Item("P09"))
        pl10.P10 = CBool(table.Rows(i).Item("P10"))
        pl10.P11 = CBool(table.Rows(i).Item("P11"))
        pl10.P12 = CBool(table.Rows(i).Item("P12"))
        pl10.P13 = CBool(table.Rows(i).Item("P13"))
        pl10.P14 = CBool(table.Rows(i).Item("P14"))
        pl10.P15 = CBool(table.Rows(i).Item("P15"))
        pl10.P16 = CBool(table.Rows(i).Item("P16"))
        pl10.P17 = CBool(table.Rows(i).Item("P17"))
        pl10.P18 = CBool(table.Rows(i).Item("P18"))
        pl10.P19 = CBool(table.Rows(i).Item("P19"))
        pl10.P20 = CBool(table.Rows(i).Item("P20"))
        pl10.P21 = CBool(table.Rows(i).Item("P21"))

        pl10.Attack_Level = CInt(table.Rows(i).Item("Attack_Level"))
        pl10.S21 = CBool(table.Rows(i).Item("S21"))
        pl10.Untucked_shirt = CBool(table.Rows(i).Item("Untucked"))
        pl10.Boot = CInt(table.Rows(i).Item("Boots"))
        pl10.Gloves = CBool(table.Rows(i).Item("Gloves"))

        ' The cell is an Object, so this Select Case and the subtraction below are late-bound. A
        ' FaceMode outside these four values leaves HairSlot as it was in the record.
        Select Case table.Rows(i).Item("FaceMode")
            Case "Default"
                pl10.HairSlot = CInt(table.Rows(i).Item("Hairslot"))
            Case "Special"
                Select Case table.Rows(i).Item("LinkingHair")
                    Case True
                        ' A Special face with linked hair has 3832 taken off the table value. For
                        ' example, Hairslot 3900 is stored as 68. Without linking, the value goes
                        ' in unchanged.
                        pl10.HairSlot = CInt(table.Rows(i).Item("Hairslot") - 3832)
                    Case False
                        pl10.HairSlot = CInt(table.Rows(i).Item("Hairslot"))
                End Select
            Case "Build"
                pl10.HairSlot = CInt(table.Rows(i).Item("Hairslot"))
            Case "Scan"
                Select Case table.Rows(i).Item("LinkingHair")
                    Case True
                        ' Scan mode uses the same linked-hair offset as Special.
                        pl10.HairSlot = CInt(table.Rows(i).Item("Hairslot") - 3832)
                    Case False
                        pl10.HairSlot = CInt(table.Rows(i).Item("Hairslot"))
                End Select
        End Select

        ' Only Special mode shifts the face slot, by 258. For example, FaceSlot 300 is stored as
        ' 42. Default, Build and Scan store the table value as is.
        Select Case table.Rows(i).Item("FaceMode")
            Case "Default"
                pl10.FaceSlot = CInt(table.Rows(i).Item("FaceSlot"))
            Case "Special"
                pl10.FaceSlot = CInt(table.Rows(i).Item("FaceSlot") - 258)
            Case "Build"
                pl10.FaceSlot = CInt(table.Rows(i).Item("FaceSlot"))
            Case "Scan"
                pl10.FaceSlot = CInt(table.Rows(i).Item("FaceSlot"))
        End Select

        ' The linking flags and FaceMode are copied from the same columns that chose the slot
        ' adjustments above.
        pl10.HasLinkedFace = CBool(table.Rows(i).Item("LinkingFace"))
        pl10.HasLinkedHair = CBool(table.Rows(i).Item("LinkingHair"))
        pl10.FaceMode = CStr(table.Rows(i).Item("FaceMode"))
        pl10.CR7 = CBool(table.Rows(i).Item("CRonaldoDribble"))
        pl10.FlipFlap = CBool(table.Rows(i).Item("FlipFlapDribble"))
        pl10.Chip_Ball = CBool(table.Rows(i).Item("ChipBall"))
        pl10.Special_Step_Over = CBool(table.Rows(i).Item("SpecialStepOver"))
        pl10.Cruyff_Turn = CBool(table.Rows(i).Item("CruyffTurn"))
        pl10.One_Footed_Roulette = CBool(table.Rows(i).Item("OneFootedRoulette"))
        pl10.Classical_Roulette = CBool(table.Rows(i).Item("ClassicalRoulette"))
        pl10.Special_Curling_Shot = CBool(table.Rows(i).Item("SpecialCurling"))
        pl10.FriendshipBraceletRight = CBool(table.Rows(i).Item("FBR"))
        pl10.FriendshipBraceletRightColour = CInt(table.Rows(i).Item("CFBR"))
        pl10.FriendshipBraceletLeft = CBool(table.Rows(i).Item("FBL"))
        pl10.FriendshipBraceletLeftColour = CInt(table.Rows(i).Item("CFBL"))
        pl10.WristbandRight = CBool(table.Rows(i).Item("WBR"))
        pl10.WristbandRightColour = CInt(table.Rows(i).Item("CWBR"))
        pl10.WristbandLeft = CBool(table.Rows(i).Item("WBL"))
        pl10.WristbandLeftColour = CInt(table.Rows(i).Item("CWBL"))
        pl10.Undershorts = CBool(table.Rows(i).Item("UnderShort"))
        pl10.UndershortsColour = CInt(table.Rows(i).Item("ColorUnderShort"))
        pl10.Tape = CBool(table.Rows(i).Item("Tape"))
        pl10.UniformSocks = CInt(table.Rows(i).Item("UniformSocks"))
        pl10.UniformSleeves = CInt(table.Rows(i).Item("UniformSleeves"))

        ' Puts the finished record back at its 220 * i position in the shared player buffer.
        Buffer.BlockCopy(Players_OF2011(i), 0, Players_Data_2011, 220 * i, 220)
        ToolStripProgressBar1.Increment(1)
    Next

    'Nous reconstituons la base complète d'origine :
    Buffer.BlockCopy(Players_Data_2011, 0, Un04_dt04_Unz, Offset_DB_04_Players_2013, Players_Data_2011.Length)

    'Nous le recompressons donc pour récupérer la taille du fichier compressé :
    Dim compressor As PESLib.Misc.Zlib = New PESLib.Misc.Zlib()
    ' The whole decompressed section, with the player block already placed at
    ' Offset_DB_04_Players_2013, is compressed as one piece, so the other data in this section is
    ' rewritten too.
    Dim playerdb() As Byte = compressor.Compress(Un04_dt04_Unz)
    ' Row 4 of table_dt04 holds the file offset and the byte length of the compressed slot for
    ' this section.
    Dim offset As Integer = CInt(table_dt04.Rows(4).Item("Offset"))
    Dim taille_dt04 As Integer = CInt(table_dt04.Rows(4).Item("Taille"))
    ' Stops before the file is opened when the new data would spill past the slot. The exception
    ' leaves the click handler, so the later saves and the message are skipped.
    If playerdb.Length > taille_dt04 Then
        Throw New IOException("The compressed player data is larger than its slot in the dt04 file.")
    End If
    ' Array.Resize pads the compressed data with zero bytes to exactly the slot length, so
    ' the write below covers that slot and never reaches the bytes after it.
    Array.Resize(playerdb, taille_dt04)

    'Nous écrivons la nouvelle DB compressée complète dans le fichier donc :
    Stream_dt04 = New FileStream(Path_dt04, FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite)
    ' Writes exactly taille_dt04 bytes from the slot start, overwriting the old compressed section
    ' in place. The stream stays open until the click handler closes it.
    Stream_dt04.Seek(offset, SeekOrigin.Begin)
    Stream_dt04.Write(playerdb, 0, taille_dt04)

End Sub

End Class
