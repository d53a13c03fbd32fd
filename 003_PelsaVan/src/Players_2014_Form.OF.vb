Imports PES2014Lib

Partial Public Class Players_2014_Form
    Inherits System.Windows.Forms.Form

#Region "Rosters/Numbers OF"

    ''' <summary>
    ''' Copies the rosters/numbers section of the option file into Rosters_Numbers_Data_OF2014 and
    ''' splits each team record into its ID header, roster block and numbers block. Each record gets
    ''' one row in Table_Rosters_2014, and the team row with the same ID is linked to it.
    ''' </summary>
    Public Sub Lire_Rosters_Numbers_OF()
        Main_Form.Table_Rosters_2014.Clear()

        ' The whole section is kept, including slots past the teams in use, so that saving writes
        ' it back unchanged.
        ReDim Rosters_Numbers_Data_OF2014(NB_Max_Rosters_Numbers_OF_2014 * Data_Rosters_Numbers_Lenght_2014 - 1)
        Buffer.BlockCopy(src, Offset_OF_Rosters_Numbers_2014, Rosters_Numbers_Data_OF2014, 0, NB_Max_Rosters_Numbers_OF_2014 * Data_Rosters_Numbers_Lenght_2014)

        Dim Index_Team As String

        For i As Integer = 0 To NB_Teams_OF_2014 - 1
            ReDim rosters_numbers_OF2014(i)(Data_Rosters_Numbers_Lenght_2014 - 1)
            Buffer.BlockCopy(Rosters_Numbers_Data_OF2014, Data_Rosters_Numbers_Lenght_2014 * i, rosters_numbers_OF2014(i), 0, Data_Rosters_Numbers_Lenght_2014)
            rost_numb14.Rosters_NumbersData = rosters_numbers_OF2014(i)

            row = Main_Form.Table_Rosters_2014.NewRow
            row("Index") = i
            row("ID") = rost_numb14.IDTeam
            Main_Form.Table_Rosters_2014.Rows.Add(row)

            ' A roster whose team is not in Table_Teams_2014 is still loaded, but linked to nothing.
            Index_Team = Find_Index_Team(rost_numb14.IDTeam)
            If Index_Team <> "" Then
                Main_Form.Table_Teams_2014.Rows(CInt(Index_Team))("ID_Rosters") = rost_numb14.IDTeam
            End If

            ' Record layout: the team ID header, then the 32 player IDs, then the 32 shirt numbers.
            ReDim rosters_OF2014(i)(Data_Rosters_Lenght_2014 - 1)
            Buffer.BlockCopy(Rosters_Numbers_Data_OF2014, Data_IDTeam_Rosters_Numbers_Lenght_2014 + Data_Rosters_Numbers_Lenght_2014 * i, rosters_OF2014(i), 0, Data_Rosters_Lenght_2014)

            ReDim numbers_OF2014(i)(Data_Numbers_Lenght_2014 - 1)
            Buffer.BlockCopy(Rosters_Numbers_Data_OF2014, Data_IDTeam_Rosters_Numbers_Lenght_2014 + Data_Rosters_Lenght_2014 + Data_Rosters_Numbers_Lenght_2014 * i, numbers_OF2014(i), 0, Data_Numbers_Lenght_2014)
        Next

        MyLog.Write("Read Rosters and Numbers Data from OF", cLog.LEVEL._NORMAL)
    End Sub

    ''' <summary>
    ''' Writes every team's ID header, roster and numbers back into Rosters_Numbers_Data_OF2014, then
    ''' copies the whole section into src at its offset.
    ''' </summary>
    Public Sub Save_Rosters_Numbers_OF()
        For i As Integer = 0 To Main_Form.Table_Rosters_2014.Rows.Count - 1
            Buffer.BlockCopy(rosters_numbers_OF2014(i), 0, Rosters_Numbers_Data_OF2014, Data_Rosters_Numbers_Lenght_2014 * i, Data_IDTeam_Rosters_Numbers_Lenght_2014)
            Buffer.BlockCopy(rosters_OF2014(i), 0, Rosters_Numbers_Data_OF2014, Data_IDTeam_Rosters_Numbers_Lenght_2014 + Data_Rosters_Numbers_Lenght_2014 * i, Data_Rosters_Lenght_2014)
            Buffer.BlockCopy(numbers_OF2014(i), 0, Rosters_Numbers_Data_OF2014, Data_IDTeam_Rosters_Numbers_Lenght_2014 + Data_Rosters_Lenght_2014 + Data_Rosters_Numbers_Lenght_2014 * i, Data_Numbers_Lenght_2014)
        Next

        Buffer.BlockCopy(Rosters_Numbers_Data_OF2014, 0, src, Offset_OF_Rosters_Numbers_2014, Rosters_Numbers_Data_OF2014.Length)
        MyLog.Write("Save Rosters and Numbers in OF", cLog.LEVEL._NORMAL)
    End Sub

#End Region

#Region "Players in Teams"

    ''' <summary>
    ''' Walks the 32 roster slots of every team and records on each player's row which club,
    ''' national, classic or other team he is in (as the team's Order_Base) and his shirt number
    ''' there. Values are only set, never cleared first.
    ''' </summary>
    Public Sub FindPlayerInTeamAndClub()

        Dim IndexOfPlayer As Integer
        Dim NumeroInTeamOF As Integer
        Dim IDOFTeam As Integer
        Dim IndexOFTeam As Integer
        Dim TeamID As Integer
        Dim IDOfPlayerInTeam As Integer
        Dim Result As Integer

        ' A local view, so the list views of the form keep their sort and filter.
        Dim vue_joueurs As New DataView(Main_Form.Table_Players_2014)
        vue_joueurs.Sort = "ID"

        For l As Integer = 0 To Main_Form.Table_Teams_2014.Rows.Count - 1

            TeamID = CInt(Main_Form.Table_Teams_2014.Rows(l).Item("ID"))

            If Find_Index_Rosters(TeamID) <> "" Then

                IndexOFTeam = CInt(Find_Index_Rosters(TeamID))
                IDOFTeam = CInt(Main_Form.Table_Teams_2014.Rows(l).Item("Order_Base"))

                For m As Integer = 0 To 31
                    ' Slot m holds a 4-byte player ID at byte 4 * m and its shirt number at byte m.
                    IDOfPlayerInTeam = BitConverter.ToInt32(rosters_OF2014(IndexOFTeam), 4 * m)
                    NumeroInTeamOF = numbers_OF2014(IndexOFTeam)(m)

                    If IDOfPlayerInTeam > 0 Then
                        Result = vue_joueurs.Find(IDOfPlayerInTeam)
                        If Result >= 0 Then
                            IndexOfPlayer = CInt(vue_joueurs(Result)("Index"))

                            Select Case IDOFTeam
                                Case First_Club_2014 To Last_Club_2014
                                    ' -------------- Club ---------------------------------------
                                    Main_Form.Table_Players_2014.Rows(IndexOfPlayer).Item("Team") = IDOFTeam
                                    Main_Form.Table_Players_2014.Rows(IndexOfPlayer).Item("NumeroClub") = NumeroInTeamOF
                                Case First_National_2014 To Last_National_Team_2014
                                    ' -------------- National -----------------------------------
                                    Main_Form.Table_Players_2014.Rows(IndexOfPlayer).Item("SelNat") = IDOFTeam
                                    Main_Form.Table_Players_2014.Rows(IndexOfPlayer).Item("NumeroSelNat") = NumeroInTeamOF
                                Case First_Classic_2014 To Last_Classic_2014
                                    ' -------------- Classic -----------------------------------
                                    Main_Form.Table_Players_2014.Rows(IndexOfPlayer).Item("Classic") = IDOFTeam
                                    Main_Form.Table_Players_2014.Rows(IndexOfPlayer).Item("NumeroClassic") = NumeroInTeamOF
                                Case First_Extra_Club_2014 To Last_Extra_Club_2014
                                    ' -------------- Rest of the World --------------------------
                                    Main_Form.Table_Players_2014.Rows(IndexOfPlayer).Item("Team") = IDOFTeam
                                    Main_Form.Table_Players_2014.Rows(IndexOfPlayer).Item("NumeroClub") = NumeroInTeamOF
                                Case Else
                                    ' -------------- Others -----------------------------
                                    Main_Form.Table_Players_2014.Rows(IndexOfPlayer).Item("Other") = IDOFTeam
                                    Main_Form.Table_Players_2014.Rows(IndexOfPlayer).Item("Numero_Other") = NumeroInTeamOF
                            End Select
                        End If
                    End If
                Next
            End If
        Next

        MyLog.Write("Find Players in Teams and Clubs", cLog.LEVEL._NORMAL)

    End Sub

#End Region

#Region "Players OF"

    ''' <summary>
    ''' Writes every row of Table_Players_2014 into its player record (row i is record i), then
    ''' copies the players block into src at its offset. Read-only fields of the record (first ID,
    ''' fake ID, player type) keep their bytes.
    ''' </summary>
    Public Sub Save_Players_OF()
        For i As Integer = 0 To Main_Form.Table_Players_2014.Rows.Count - 1
            Save_Player_OF(i)
        Next

        Buffer.BlockCopy(Players_Data_OF2014, 0, src, Offset_OF_Players_2014, NB_Max_Players_OF_2014 * Data_Players_Lenght_2014)
        MyLog.Write("Save Players Data in OF", cLog.LEVEL._NORMAL)
    End Sub

    ''' <summary>
    ''' Writes row i of Table_Players_2014 into record i of Players_Data_OF2014.
    ''' </summary>
    Public Sub Save_Player_OF(i As Integer)
        Dim Player_Row As DataRow = Main_Form.Table_Players_2014.Rows(i)

        ' The record is taken from the block as it stands, so bytes that no column carries are
        ' kept.
        ReDim players_OF2014(i)(Data_Players_Lenght_2014 - 1)
        Buffer.BlockCopy(Players_Data_OF2014, Data_Players_Lenght_2014 * i, players_OF2014(i), 0, Data_Players_Lenght_2014)
        pl14 = New Player2014.Player(players_OF2014(i), Editing_Mode)

        pl14.PlayerName.PlayerID = Player_Row("ID")
        pl14.PlayerName.Name = Player_Row("Name").ToString
        pl14.PlayerName.ShirtName = Player_Row("Shirt_Name").ToString
        pl14.PlayerName.Commentary = Player_Row("Commentary")
        ' The edited flag spans two bytes that also carry other bits, so it is written only when
        ' it changed.
        If pl14.PlayerName.Edited <> CBool(Player_Row("Edited")) Then pl14.PlayerName.Edited = Player_Row("Edited")

        pl14.BasicSettings.Nationality = Player_Row("Nationality")
        pl14.BasicSettings.Age = Player_Row("Age")
        pl14.BasicSettings.StrongerFoot = Player_Row("Stronger_Foot").ToString

        pl14.Position.GK = Player_Row("GK").ToString
        pl14.Position.CB = Player_Row("CB").ToString
        pl14.Position.RB = Player_Row("RB").ToString
        pl14.Position.LB = Player_Row("LB").ToString
        pl14.Position.RMF = Player_Row("RMF").ToString
        pl14.Position.AMF = Player_Row("AMF").ToString
        pl14.Position.CMF = Player_Row("CMF").ToString
        pl14.Position.DMF = Player_Row("DMF").ToString
        pl14.Position.LMF = Player_Row("LMF").ToString
        pl14.Position.RWF = Player_Row("RWF").ToString
        pl14.Position.LWF = Player_Row("LWF").ToString
        pl14.Position.SS = Player_Row("SS").ToString
        pl14.Position.CF = Player_Row("CF").ToString
        pl14.Position.Registered_Position = Player_Row("Registered_Position").ToString

        pl14.AbilitySettings.Attacking_Prowess = Player_Row("Attacking_Prowess")
        pl14.AbilitySettings.Ball_Control = Player_Row("Ball_Control")
        pl14.AbilitySettings.Dribbling = Player_Row("Dribbling")
        pl14.AbilitySettings.Low_Pass = Player_Row("Low_Pass")
        pl14.AbilitySettings.Lofted_Pass = Player_Row("Lofted_Pass")
        pl14.AbilitySettings.Finishing = Player_Row("Finishing")
        pl14.AbilitySettings.Place_Kicking = Player_Row("Place_Kicking")
        pl14.AbilitySettings.Controlled_Spin = Player_Row("Controlled_Spin")
        pl14.AbilitySettings.Header = Player_Row("Header")
        pl14.AbilitySettings.Defensive_Prowess = Player_Row("Defensive_Prowess")
        pl14.AbilitySettings.Ball_Winning = Player_Row("Ball_Winning")
        pl14.AbilitySettings.Kicking_Power = Player_Row("Kicking_Power")
        pl14.AbilitySettings.Speed = Player_Row("Speed")
        pl14.AbilitySettings.Explosive_Power = Player_Row("Explosive_Power")
        pl14.AbilitySettings.Body_Balance = Player_Row("Body_Balance")
        pl14.AbilitySettings.Jump = Player_Row("Jump")
        pl14.AbilitySettings.Goalkeeping = Player_Row("Goalkeeping")
        pl14.AbilitySettings.Saving = Player_Row("Saving")
        pl14.AbilitySettings.Tenacity = Player_Row("Tenacity")
        pl14.AbilitySettings.Stamina = Player_Row("Stamina")
        pl14.AbilitySettings.Form = Player_Row("Form")
        pl14.AbilitySettings.Injury_Resistance = Player_Row("Injury_Resistance")
        pl14.AbilitySettings.Weak_Foot_Usage = Player_Row("Weak_Foot_Usage")
        pl14.AbilitySettings.Weak_Foot_Accuracy = Player_Row("Weak_Foot_Accuracy")

        pl14.PlayerIndex.PlayingStyles = Player_Row("Playing_Styles")
        pl14.PlayerIndex.COMPlayingStyles.Trickster = Player_Row("Trickster")
        pl14.PlayerIndex.COMPlayingStyles.Mazing_Run = Player_Row("Mazing_Run")
        pl14.PlayerIndex.COMPlayingStyles.Speeding_Bullet = Player_Row("Speeding_Bullet")
        pl14.PlayerIndex.COMPlayingStyles.Incisive_Run = Player_Row("Incisive_Run")
        pl14.PlayerIndex.COMPlayingStyles.Long_Ball_Expert = Player_Row("Long_Ball_Expert")
        pl14.PlayerIndex.COMPlayingStyles.Early_Cross = Player_Row("Early_Cross")
        pl14.PlayerIndex.COMPlayingStyles.Long_Ranger = Player_Row("Long_Ranger")

        pl14.PlayerIndex.SkillsPlayingStyles.Scissors_Feint = Player_Row("Scissors_Feint")
        pl14.PlayerIndex.SkillsPlayingStyles.Flip_Flap = Player_Row("Flip_Flap")
        pl14.PlayerIndex.SkillsPlayingStyles.Marseille_Turn = Player_Row("Marseille_Turn")
        pl14.PlayerIndex.SkillsPlayingStyles.Sombrero = Player_Row("Sombrero")
        pl14.PlayerIndex.SkillsPlayingStyles.Precise_Touch = Player_Row("Precise_Touch")
        pl14.PlayerIndex.SkillsPlayingStyles.Long_Range_Drive = Player_Row("Long_Range_Drive")
        pl14.PlayerIndex.SkillsPlayingStyles.Knuckle_Shot = Player_Row("Knuckle_Shot")
        pl14.PlayerIndex.SkillsPlayingStyles.Acrobatic_Finishing = Player_Row("Acrobatic_Finishing")
        pl14.PlayerIndex.SkillsPlayingStyles.First_Time_Shot = Player_Row("First_Time_Shot")
        pl14.PlayerIndex.SkillsPlayingStyles.One_Touch_Pass = Player_Row("One_Touch_Pass")
        pl14.PlayerIndex.SkillsPlayingStyles.Weighted_Pass = Player_Row("Weighted_Pass")
        pl14.PlayerIndex.SkillsPlayingStyles.Pinpoint_Crossing = Player_Row("Pinpoint_Crossing")
        pl14.PlayerIndex.SkillsPlayingStyles.Outside_Curler = Player_Row("Outside_Curler")
        pl14.PlayerIndex.SkillsPlayingStyles.Low_Punt_Trajectory = Player_Row("Low_Punt_Trajectory")
        pl14.PlayerIndex.SkillsPlayingStyles.Long_Throw = Player_Row("Long_Throw")
        pl14.PlayerIndex.SkillsPlayingStyles.GK_Long_Throw = Player_Row("GK_Long_Throw")
        pl14.PlayerIndex.SkillsPlayingStyles.Man_Marking = Player_Row("Man_Marking")
        pl14.PlayerIndex.SkillsPlayingStyles.Track_Back = Player_Row("Track_Back")
        pl14.PlayerIndex.SkillsPlayingStyles.Captaincy = Player_Row("Captaincy")
        pl14.PlayerIndex.SkillsPlayingStyles.Super_Sub = Player_Row("Super_Sub")

        pl14.Physique.Height = Player_Row("Height")
        pl14.Physique.Weight = Player_Row("Weight")

        pl14.Motion.Dribbling = Player_Row("MouvDribble")
        pl14.Motion.FreeKick = Player_Row("CoupFranc")
        pl14.Motion.PenaltyKick = Player_Row("TirauBut")
        pl14.Motion.PuntKick = Player_Row("Degagement")
        pl14.Motion.GoalCelebration1 = Player_Row("Danseapresbut1")
        pl14.Motion.GoalCelebration2 = Player_Row("Danseapresbut2")

        Buffer.BlockCopy(players_OF2014(i), 0, Players_Data_OF2014, Data_Players_Lenght_2014 * i, Data_Players_Lenght_2014)
    End Sub

    ''' <summary>
    ''' Reads the appearance section of the option file: one row of Table_Players_Appearance_2014
    ''' per record, and the face and accessory columns of the player each record belongs to.
    ''' </summary>
    Public Sub Read_data_players_appearance_OF()
        Main_Form.Table_Players_Appearance_2014.Clear()

        ReDim Players_Appearance_Data_OF2014(NB_Max_Players_Appearance_OF_2014 * Data_Players_Appearance_Lenght_2014 - 1)
        Buffer.BlockCopy(src, Offset_OF_Players_Appearance_2014, Players_Appearance_Data_OF2014, 0, NB_Max_Players_Appearance_OF_2014 * Data_Players_Appearance_Lenght_2014)

        For i As Integer = 0 To NB_Max_Players_Appearance_OF_2014 - 1
            ' The row must exist before LireDataPlayer_Appearance_2014 fills it.
            row = Main_Form.Table_Players_Appearance_2014.NewRow
            row("Index") = i
            Main_Form.Table_Players_Appearance_2014.Rows.Add(row)
            LireDataPlayer_Appearance_2014(i)
        Next

        Load_Players_Appearance = True
        MyLog.Write("Read Players Appearance Data from OF", cLog.LEVEL._NORMAL)
    End Sub

    ''' <summary>
    ''' Writes the face and accessory columns of each player back into his appearance record, then
    ''' copies the appearance block into src at its offset. Records whose player ID matches no
    ''' player row keep their bytes.
    ''' </summary>
    Public Sub Save_data_players_appearance_OF()
        Dim Index_Player As String
        Dim Player_Row As DataRow

        For j As Integer = 0 To Main_Form.Table_Players_Appearance_2014.Rows.Count - 1
            Index_Player = Find_Player_Index_Appearance_2014(CLng(Main_Form.Table_Players_Appearance_2014.Rows(j)("ID")))

            If Index_Player <> "" Then
                Player_Row = Main_Form.Table_Players_2014.Rows(CInt(Index_Player))
                pl_a14 = New Player2014.Player(players_Appearance_OF2014(j), Editing_Mode)

                pl_a14.Face.Face_Mode = Player_Row("FaceMode").ToString
                pl_a14.Face.Skin_Colour = Player_Row("SkinColor")
                pl_a14.Face.Skin_Type = Player_Row("SkinTexture")
                pl_a14.Face.Wrinkles = Player_Row("Wrinkles")
                pl_a14.Face.Eye_Brightness = Player_Row("Eyes_Color1")
                pl_a14.Face.Iris_Colour = Player_Row("Eyes_Color2")

                ' The boots setter also sets the two top bits of the word, so it is written only
                ' when the boots changed.
                If pl_a14.Accessories.Boots <> CInt(Player_Row("Boots")) Then pl_a14.Accessories.Boots = Player_Row("Boots")
                pl_a14.Accessories.Wristband = Player_Row("Wristband").ToString
                pl_a14.Accessories.Wristband_Right_Colour = Player_Row("CWBR")
                pl_a14.Accessories.Wristband_Left_Colour = Player_Row("CWBL")
                pl_a14.Accessories.Player_Gloves = Player_Row("Gloves")
                pl_a14.Accessories.Undershorts = Player_Row("UnderShort")
                pl_a14.Accessories.Tape = Player_Row("Tape")
                pl_a14.Accessories.Sock_Length = Player_Row("UniformSocks")
                pl_a14.Accessories.Sleeves = Player_Row("UniformSleeves")
                pl_a14.Accessories.Shirttail = CBool(Player_Row("Untucked"))
                pl_a14.Accessories.Long_Sleeved_Inners = Player_Row("Inners")
                pl_a14.Accessories.Spectacles = Player_Row("Spectacles")
                pl_a14.Accessories.Spectacles_Colour = Player_Row("Spectacles_Color")

                Buffer.BlockCopy(players_Appearance_OF2014(j), 0, Players_Appearance_Data_OF2014, Data_Players_Appearance_Lenght_2014 * j, Data_Players_Appearance_Lenght_2014)
            End If
        Next

        Buffer.BlockCopy(Players_Appearance_Data_OF2014, 0, src, Offset_OF_Players_Appearance_2014, NB_Max_Players_Appearance_OF_2014 * Data_Players_Appearance_Lenght_2014)
        MyLog.Write("Save Players Appearance Data in OF", cLog.LEVEL._NORMAL)
    End Sub

#End Region

#Region "Callnames"

    ''' <summary>
    ''' The callnames of the edit mode: the OF reads them from the cfg files into
    ''' Table_Callnames_2014, the database modes into Table_Callnames_2013.
    ''' </summary>
    Private Function Table_Callnames() As DataTable
        Select Case EDIT_MODE
            Case "OF_MODE"
                Return Main_Form.Table_Callnames_2014
            Case Else
                Return Main_Form.Table_Callnames_2013
        End Select
    End Function

    ''' <summary>
    ''' Rebuilds the callname list: one entry per callname row, in row order, then "No callname",
    ''' which is therefore the last entry.
    ''' </summary>
    Public Sub Charger_ComboBox_Player_Callnames()

        ComboBoxCommentaire.Items.Clear()

        For i = 0 To Table_Callnames().Rows.Count - 1
            ComboBoxCommentaire.Items.Add(Table_Callnames().Rows(i).Item("Callname").ToString)
        Next

        ComboBoxCommentaire.Items.Add("No callname")

    End Sub

#End Region

#Region "Lists"

    ''' <summary>
    ''' Lists likely duplicate players as pairs, lower Index first. Names are always compared
    ''' (ignoring case); nationality, age, height, weight and registered position are compared too
    ''' when their search option is on. With the name option off, nothing is listed.
    ''' </summary>
    Private Sub TriJoueursDuplicate()

        tableDuplicate = New DataTable
        tableDuplicate.Columns.Add("Name", Type.GetType("System.String"))
        tableDuplicate.Columns.Add("Index", Type.GetType("System.Int16"))

        ToolStripListPlayer.Items.Clear()

        vue_triee = New DataView(Main_Form.Table_Players_2014)
        vue_triee.Sort = "Index ASC"
        vue_triee.RowFilter = "ID > 0 and Name <> '' "

        If Search_Name_Option = False Then Exit Sub

        Dim Nb_jr As Integer = vue_triee.Count
        Main_Form.ToolStripProgressBar1.Value = 0
        Main_Form.ToolStripProgressBar1.Maximum = Nb_jr

        For i As Integer = 0 To Nb_jr - 1
            For y As Integer = i + 1 To Nb_jr - 1
                If String.Equals(vue_triee(i)("Name").ToString, vue_triee(y)("Name").ToString, StringComparison.OrdinalIgnoreCase) _
                    AndAlso (Search_Nationality_Option = False OrElse vue_triee(i)("Nationality") = vue_triee(y)("Nationality")) _
                    AndAlso (Search_Age_Option = False OrElse vue_triee(i)("Age") = vue_triee(y)("Age")) _
                    AndAlso (Search_Height_Option = False OrElse vue_triee(i)("Height") = vue_triee(y)("Height")) _
                    AndAlso (Search_Weight_Option = False OrElse vue_triee(i)("Weight") = vue_triee(y)("Weight")) _
                    AndAlso (Search_Position_Option = False OrElse vue_triee(i)("Registered_Position").ToString = vue_triee(y)("Registered_Position").ToString) Then

                    row = tableDuplicate.NewRow
                    row("Name") = vue_triee(i)("Name")
                    row("Index") = vue_triee(i)("Index")
                    tableDuplicate.Rows.Add(row)
                    row = tableDuplicate.NewRow
                    row("Name") = vue_triee(y)("Name")
                    row("Index") = vue_triee(y)("Index")
                    tableDuplicate.Rows.Add(row)
                    ToolStripListPlayer.Items.Add(vue_triee(i)("Name"))
                    ToolStripListPlayer.Items.Add(vue_triee(y)("Name"))
                End If
            Next
            Main_Form.ToolStripProgressBar1.PerformStep()
        Next

    End Sub

    ''' <summary>
    ''' Lists the players linked to a special face, in face slot order.
    ''' </summary>
    Public Sub TriJoueursParSpecialFaces_Index()
        ToolStripListPlayer.Items.Clear()
        vue_triee = New DataView(Main_Form.Table_Players_2014)
        vue_triee.Sort = "FaceSlot ASC"
        vue_triee.RowFilter = "ID > 0 and LinkingFace = True and FaceSlot <= " & NB_Faces_2014

        For i As Integer = 0 To vue_triee.Count - 1
            ToolStripListPlayer.Items.Add(vue_triee(i).Item("Name"))
        Next

    End Sub

#End Region

End Class
