' Rebuilds the players grid table from raw player records. Depending on EDIT_MODE, it finds the
' player block inside the unzipped database buffer through that buffer's entry table, or copies a
' fixed-size block out of src at Offset_OF_Players_2014. Either way the block lands in
' Players_Data_OF2014. It then cuts that block into records of Data_Players_Lenght_2014 bytes,
' parses each one with Player2014.Player and adds one row per record to
' Main_Form.Table_Players_2014. The source buffers, offsets and counts must be loaded before this
' is called.
Imports PES2014Lib

Partial Public Class Players_2014_Form
    Inherits System.Windows.Forms.Form

#Region "Methods"
    ''' <summary>
    ''' Leaves Players_Data_OF2014 holding the whole player block and Offset_DB_04_Players_2014 set
    ''' in the DB modes. Later code can then find the block's position in the database buffer
    ''' without reparsing the entry table.
    ''' </summary>
    Public Sub Read_data_players_OF()
        Dim i As Int32
        ' Clearing first makes a second call replace the rows instead of appending duplicates. Row
        ' "Index" values restart at 0 each time.
        Main_Form.Table_Players_2014.Clear()

        ' An EDIT_MODE that matches no case copies nothing, so the loop below reads whatever
        ' Players_Data_OF2014 already held.
        Select Case EDIT_MODE
            Case "DB_MODE"

                ' The first 4 bytes of the unzipped buffer give the entry count. A count of 0
                ' makes the arrays empty, so Offset(0) below throws IndexOutOfRangeException.
                Dim NB_Entries As Int32 = BitConverter.ToUInt32(Players_DB_dt04_Unz, &H0)
                ' The Object arrays hold boxed UInt32 values, so the ReDim, BlockCopy and division
                ' below convert them late-bound at run time.
                Dim Offset(NB_Entries - 1) As Object
                Dim Lenght(NB_Entries - 1) As Object
                ' Entries start at byte 8 and are 12 bytes apart, with the offset at +0 and the
                ' length at +4 of each entry. For example, entry 2 reads its offset at 8 + 24 =
                ' &H20 and its length at &H24.
                For i = 0 To NB_Entries - 1
                    Offset(i) = BitConverter.ToUInt32(Players_DB_dt04_Unz, &H8 + (i * &HC))
                    Lenght(i) = BitConverter.ToUInt32(Players_DB_dt04_Unz, &HC + (i * &HC))
                Next
                ' Only entry 0 is used. It is the player block, and the other entries are read but
                ' ignored.
                Offset_DB_04_Players_2014 = Offset(0)
                ReDim Players_Data_OF2014(Lenght(0) - 1)
                System.Buffer.BlockCopy(Players_DB_dt04_Unz, Offset_DB_04_Players_2014, Players_Data_OF2014, 0, Lenght(0))
                ' CInt rounds the quotient, so a block length that is not an exact multiple of the
                ' record size still yields a whole count.
                NB_Players_Max_DB_2014 = CInt(Players_Data_OF2014.Length / Data_Players_Lenght_2014)

            ' Same layout and steps as DB_MODE, since the player block comes from the same
            ' unzipped database buffer.
            Case "KITSERVER_MODE"
                Dim NB_Entries As Int32 = BitConverter.ToUInt32(Players_DB_dt04_Unz, &H0)
                Dim Offset(NB_Entries - 1) As Object
                Dim Lenght(NB_Entries - 1) As Object
                For i = 0 To NB_Entries - 1
                    Offset(i) = BitConverter.ToUInt32(Players_DB_dt04_Unz, &H8 + (i * &HC))
                    Lenght(i) = BitConverter.ToUInt32(Players_DB_dt04_Unz, &HC + (i * &HC))
                Next
                Offset_DB_04_Players_2014 = Offset(0)
                ReDim Players_Data_OF2014(Lenght(0) - 1)
                System.Buffer.BlockCopy(Players_DB_dt04_Unz, Offset_DB_04_Players_2014, Players_Data_OF2014, 0, Lenght(0))
                NB_Players_Max_DB_2014 = CInt(Players_Data_OF2014.Length / Data_Players_Lenght_2014)

            ' Here the block size is fixed by NB_Max_Players_OF_2014 rather than read from a
            ' header, and NB_Players_Max_DB_2014 is left unchanged.
            Case "OF_MODE", "OF_KITSERVER_MODE"
                ' The buffer is sized for the maximum player count. The loop below may use fewer
                ' records.
                ReDim Players_Data_OF2014(NB_Max_Players_OF_2014 * Data_Players_Lenght_2014 - 1)
                System.Buffer.BlockCopy(src, Offset_OF_Players_2014, Players_Data_OF2014, 0, NB_Max_Players_OF_2014 * Data_Players_Lenght_2014)
        End Select


        ' NB_Players_OF_2014 must already be set and must not exceed the records copied above.
        ' Otherwise BlockCopy throws because the source range runs past the end.
        For i = 0 To NB_Players_OF_2014 - 1
            ' players_OF2014 must already have at least NB_Players_OF_2014 slots. Each slot gets
            ' its own fresh array, so the parsed player does not share memory with
            ' Players_Data_OF2014.
            ReDim players_OF2014(i)(Data_Players_Lenght_2014 - 1)
            Buffer.BlockCopy(Players_Data_OF2014, Data_Players_Lenght_2014 * i, players_OF2014(i), 0, Data_Players_Lenght_2014)
            ' pl14 and row are not declared in this method, so each iteration overwrites the same
            ' shared variables.
            pl14 = New Player2014.Player(players_OF2014(i), Editing_Mode)
            row = Main_Form.Table_Players_2014.NewRow
            ' Index records the record's position in the block, for example 3 means bytes 3 ×
            ' Data_Players_Lenght_2014 onward.
            row("Index") = i
            row("ID") = pl14.PlayerName.PlayerID
            row("First_ID") = pl14.PlayerName.FirstID
            row("Fake_ID") = pl14.PlayerName.FakeID
            row("PlayerType") = pl14.PlayerName.PlayerType
            row("Name") = pl14.PlayerName.Name
            row("Shirt_Name") = pl14.PlayerName.ShirtName
            row("Commentary") = pl14.PlayerName.Commentary
            row("Edited") = pl14.PlayerName.Edited

            row("Nationality") = pl14.BasicSettings.Nationality
            row("Age") = pl14.BasicSettings.Age
            row("Stronger_Foot") = pl14.BasicSettings.StrongerFoot

            row("GK") = pl14.Position.GK
            row("CB") = pl14.Position.CB
            row("RB") = pl14.Position.RB
            row("LB") = pl14.Position.LB
            row("RMF") = pl14.Position.RMF
            row("AMF") = pl14.Position.AMF
            row("CMF") = pl14.Position.CMF
            row("DMF") = pl14.Position.DMF
            row("LMF") = pl14.Position.LMF
            row("RWF") = pl14.Position.RWF
            row("LWF") = pl14.Position.LWF
            row("SS") = pl14.Position.SS
            row("CF") = pl14.Position.CF
            row("Registered_Position") = pl14.Position.Registered_Position

            row("Attacking_Prowess") = pl14.AbilitySettings.Attacking_Prowess
            row("Ball_Control") = pl14.AbilitySettings.Ball_Control
            row("Dribbling") = pl14.AbilitySettings.Dribbling
            row("Low_Pass") = pl14.AbilitySettings.Low_Pass
            row("Lofted_Pass") = pl14.AbilitySettings.Lofted_Pass
            row("Finishing") = pl14.AbilitySettings.Finishing
            row("Place_Kicking") = pl14.AbilitySettings.Place_Kicking
            row("Controlled_Spin") = pl14.AbilitySettings.Controlled_Spin
            row("Header") = pl14.AbilitySettings.Header
            row("Defensive_Prowess") = pl14.AbilitySettings.Defensive_Prowess
            row("Ball_Winning") = pl14.AbilitySettings.Ball_Winning
            row("Kicking_Power") = pl14.AbilitySettings.Kicking_Power
            row("Speed") = pl14.AbilitySettings.Speed
            row("Explosive_Power") = pl14.AbilitySettings.Explosive_Power
            row("Body_Balance") = pl14.AbilitySettings.Body_Balance
            row("Jump") = pl14.AbilitySettings.Jump
            row("Goalkeeping") = pl14.AbilitySettings.Goalkeeping
            row("Saving") = pl14.AbilitySettings.Saving
            row("Tenacity") = pl14.AbilitySettings.Tenacity
            row("Stamina") = pl14.AbilitySettings.Stamina
            row("Form") = pl14.AbilitySettings.Form
            row("Injury_Resistance") = pl14.AbilitySettings.Injury_Resistance
            row("Weak_Foot_Usage") = pl14.AbilitySettings.Weak_Foot_Usage
            row("Weak_Foot_Accuracy") = pl14.AbilitySettings.Weak_Foot_Accuracy

            row("Playing_Styles") = pl14.PlayerIndex.PlayingStyles
            row("Trickster") = pl14.PlayerIndex.COMPlayingStyles.Trickster
            row("Mazing_Run") = pl14.PlayerIndex.COMPlayingStyles.Mazing_Run
            row("Speeding_Bullet") = pl14.PlayerIndex.COMPlayingStyles.Speeding_Bullet
            row("Incisive_Run") = pl14.PlayerIndex.COMPlayingStyles.Incisive_Run
            row("Long_Ball_Expert") = pl14.PlayerIndex.COMPlayingStyles.Long_Ball_Expert
            row("Early_Cross") = pl14.PlayerIndex.COMPlayingStyles.Early_Cross
            row("Long_Ranger") = pl14.PlayerIndex.COMPlayingStyles.Long_Ranger

            row("Scissors_Feint") = pl14.PlayerIndex.SkillsPlayingStyles.Scissors_Feint
            row("Flip_Flap") = pl14.PlayerIndex.SkillsPlayingStyles.Flip_Flap
            row("Marseille_Turn") = pl14.PlayerIndex.SkillsPlayingStyles.Marseille_Turn
            row("Sombrero") = pl14.PlayerIndex.SkillsPlayingStyles.Sombrero
            row("Precise_Touch") = pl14.PlayerIndex.SkillsPlayingStyles.Precise_Touch
            row("Long_Range_Drive") = pl14.PlayerIndex.SkillsPlayingStyles.Long_Range_Drive
            row("Knuckle_Shot") = pl14.PlayerIndex.SkillsPlayingStyles.Knuckle_Shot
            row("Acrobatic_Finishing") = pl14.PlayerIndex.SkillsPlayingStyles.Acrobatic_Finishing
            row("First_Time_Shot") = pl14.PlayerIndex.SkillsPlayingStyles.First_Time_Shot
            row("One_Touch_Pass") = pl14.PlayerIndex.SkillsPlayingStyles.One_Touch_Pass
            row("Weighted_Pass") = pl14.PlayerIndex.SkillsPlayingStyles.Weighted_Pass
            row("Pinpoint_Crossing") = pl14.PlayerIndex.SkillsPlayingStyles.Pinpoint_Crossing
            row("Outside_Curler") = pl14.PlayerIndex.SkillsPlayingStyles.Outside_Curler
            row("Low_Punt_Trajectory") = pl14.PlayerIndex.SkillsPlayingStyles.Low_Punt_Trajectory
            row("Long_Throw") = pl14.PlayerIndex.SkillsPlayingStyles.Long_Throw
            row("GK_Long_Throw") = pl14.PlayerIndex.SkillsPlayingStyles.GK_Long_Throw
            row("Man_Marking") = pl14.PlayerIndex.SkillsPlayingStyles.Man_Marking
            row("Track_Back") = pl14.PlayerIndex.SkillsPlayingStyles.Track_Back
            row("Captaincy") = pl14.PlayerIndex.SkillsPlayingStyles.Captaincy
            row("Super_Sub") = pl14.PlayerIndex.SkillsPlayingStyles.Super_Sub

            row("Height") = pl14.Physique.Height
            row("Weight") = pl14.Physique.Weight

            row("MouvDribble") = pl14.Motion.Dribbling
            row("CoupFranc") = pl14.Motion.FreeKick
            row("TirauBut") = pl14.Motion.PenaltyKick
            row("Degagement") = pl14.Motion.PuntKick
            row("Danseapresbut1") = pl14.Motion.GoalCelebration1
            row("Danseapresbut2") = pl14.Motion.GoalCelebration2

            ' These team and number columns get placeholder values here, -1 for team links and a
            ' single space for shirt numbers, since the player record alone does not supply them.
            row("SelNat") = -1
            row("Team") = -1
            row("Other") = -1
            row("Classic") = -1
            row("NumeroClub") = " "
            row("NumeroSelNat") = " "
            row("NumeroClassic") = " "
            row("Numero_Other") = " "

            ' Kitserver file columns start empty whatever the mode.
            row("FaceKitserver") = ""
            row("HairKitserver") = ""
            row("BootKitserver") = ""

            ' Rows.Add runs last, so every column is filled before the row joins the table.
            Main_Form.Table_Players_2014.Rows.Add(row)
        Next
        ' Logged once after every record has been added, not per player.
        MyLog.Write("Read Players Data from OF", cLog.LEVEL._NORMAL)
    End Sub
#End Region
End Class
