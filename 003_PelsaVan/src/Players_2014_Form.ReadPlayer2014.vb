' Copies one fixed-length player record at a time out of the loaded 2014 data blocks, parses it
' into a PES2014Lib player object, and copies its values into the main form's data tables.
' LireDataPlayer_2014 reads the main player block and fills the row with the same index in
' Table_Players_2014. LireDataPlayer_Appearance_2014 reads the appearance block, fills only the ID
' of its own table row, and writes face and accessory values into the Table_Players_2014 row found
' for that player ID. Both methods share form-level state: the per-player byte arrays,
' Editing_Mode, and the pl14 and pl_a14 fields, which hold only the most recently read player. The
' target rows must exist before either method is called, since both index Rows directly and never
' add rows.
Imports PES2014Lib
Imports System.Windows.Forms

Partial Public Class Players_2014_Form
    Inherits System.Windows.Forms.Form

    '###############################################
#Region "Player_2014"


#Region "Lire Player 2014"
    ''' <summary>
    ''' Fills one row of Table_Players_2014 from record number index of
    ''' Parametres_2014.Players_Data_OF2014. The same index is the record number in the source block
    ''' and the row number, so record n always lands in row n. It must be below both the record
    ''' count and the row count, or the copy or the row access throws.
    ''' </summary>
    Public Sub LireDataPlayer_2014(ByVal index As Integer)
        ' ReDim without Preserve gives a fresh zero-filled array of exactly one record length,
        ' replacing any bytes held earlier for this player; the outer players_OF2014 array must
        ' already have a slot at index.
        ReDim players_OF2014(index)(Parametres_2014.Data_Players_Lenght_2014 - 1)
        ' The source offset is record length times index, so with a record length L the third
        ' record (index 2) starts at byte 2L; BlockCopy throws if that range runs past the end of
        ' the source block.
        Buffer.BlockCopy(Parametres_2014.Players_Data_OF2014, Parametres_2014.Data_Players_Lenght_2014 * index, players_OF2014(index), 0, Parametres_2014.Data_Players_Lenght_2014)

        ' The parsed player is kept in the form-level pl14 field, so whatever player was held
        ' there before is replaced.
        pl14 = New PES2014Lib.Player2014.Player(players_OF2014(index), Editing_Mode)

        ' Each column name below has to exist in the table schema. Some differ from the property
        ' they take, such as Playing_Styles from PlayingStyles, so a rename on one side must be
        ' carried to the other.
        Main_Form.Table_Players_2014.Rows(index)("Index") = index
        Main_Form.Table_Players_2014.Rows(index)("ID") = pl14.PlayerName.PlayerID
        Main_Form.Table_Players_2014.Rows(index)("First_ID") = pl14.PlayerName.FirstID
        Main_Form.Table_Players_2014.Rows(index)("Fake_ID") = pl14.PlayerName.FakeID
        Main_Form.Table_Players_2014.Rows(index)("PlayerType") = pl14.PlayerName.PlayerType
        Main_Form.Table_Players_2014.Rows(index)("Name") = pl14.PlayerName.Name
        Main_Form.Table_Players_2014.Rows(index)("Shirt_Name") = pl14.PlayerName.ShirtName
        Main_Form.Table_Players_2014.Rows(index)("Commentary") = pl14.PlayerName.Commentary
        Main_Form.Table_Players_2014.Rows(index)("Edited") = pl14.PlayerName.Edited
        Main_Form.Table_Players_2014.Rows(index)("Nationality") = pl14.BasicSettings.Nationality
        Main_Form.Table_Players_2014.Rows(index)("Age") = pl14.BasicSettings.Age
        Main_Form.Table_Players_2014.Rows(index)("Stronger_Foot") = pl14.BasicSettings.StrongerFoot
        Main_Form.Table_Players_2014.Rows(index)("GK") = pl14.Position.GK
        Main_Form.Table_Players_2014.Rows(index)("CB") = pl14.Position.CB
        Main_Form.Table_Players_2014.Rows(index)("RB") = pl14.Position.RB
        Main_Form.Table_Players_2014.Rows(index)("LB") = pl14.Position.LB
        Main_Form.Table_Players_2014.Rows(index)("RMF") = pl14.Position.RMF
        Main_Form.Table_Players_2014.Rows(index)("AMF") = pl14.Position.AMF
        Main_Form.Table_Players_2014.Rows(index)("CMF") = pl14.Position.CMF
        Main_Form.Table_Players_2014.Rows(index)("DMF") = pl14.Position.DMF
        Main_Form.Table_Players_2014.Rows(index)("LMF") = pl14.Position.LMF
        Main_Form.Table_Players_2014.Rows(index)("RWF") = pl14.Position.RWF
        Main_Form.Table_Players_2014.Rows(index)("LWF") = pl14.Position.LWF
        Main_Form.Table_Players_2014.Rows(index)("SS") = pl14.Position.SS
        Main_Form.Table_Players_2014.Rows(index)("CF") = pl14.Position.CF
        Main_Form.Table_Players_2014.Rows(index)("Registered_Position") = pl14.Position.Registered_Position
        Main_Form.Table_Players_2014.Rows(index)("Attacking_Prowess") = pl14.AbilitySettings.Attacking_Prowess
        Main_Form.Table_Players_2014.Rows(index)("Ball_Control") = pl14.AbilitySettings.Ball_Control
        Main_Form.Table_Players_2014.Rows(index)("Dribbling") = pl14.AbilitySettings.Dribbling
        Main_Form.Table_Players_2014.Rows(index)("Low_Pass") = pl14.AbilitySettings.Low_Pass
        Main_Form.Table_Players_2014.Rows(index)("Lofted_Pass") = pl14.AbilitySettings.Lofted_Pass
        Main_Form.Table_Players_2014.Rows(index)("Finishing") = pl14.AbilitySettings.Finishing
        Main_Form.Table_Players_2014.Rows(index)("Place_Kicking") = pl14.AbilitySettings.Place_Kicking
        Main_Form.Table_Players_2014.Rows(index)("Controlled_Spin") = pl14.AbilitySettings.Controlled_Spin
        Main_Form.Table_Players_2014.Rows(index)("Header") = pl14.AbilitySettings.Header
        Main_Form.Table_Players_2014.Rows(index)("Defensive_Prowess") = pl14.AbilitySettings.Defensive_Prowess
        Main_Form.Table_Players_2014.Rows(index)("Ball_Winning") = pl14.AbilitySettings.Ball_Winning
        Main_Form.Table_Players_2014.Rows(index)("Kicking_Power") = pl14.AbilitySettings.Kicking_Power
        Main_Form.Table_Players_2014.Rows(index)("Speed") = pl14.AbilitySettings.Speed
        Main_Form.Table_Players_2014.Rows(index)("Explosive_Power") = pl14.AbilitySettings.Explosive_Power
        Main_Form.Table_Players_2014.Rows(index)("Body_Balance") = pl14.AbilitySettings.Body_Balance
        Main_Form.Table_Players_2014.Rows(index)("Jump") = pl14.AbilitySettings.Jump
        Main_Form.Table_Players_2014.Rows(index)("Goalkeeping") = pl14.AbilitySettings.Goalkeeping
        Main_Form.Table_Players_2014.Rows(index)("Saving") = pl14.AbilitySettings.Saving
        Main_Form.Table_Players_2014.Rows(index)("Tenacity") = pl14.AbilitySettings.Tenacity
        Main_Form.Table_Players_2014.Rows(index)("Stamina") = pl14.AbilitySettings.Stamina
        Main_Form.Table_Players_2014.Rows(index)("Form") = pl14.AbilitySettings.Form
        Main_Form.Table_Players_2014.Rows(index)("Injury_Resistance") = pl14.AbilitySettings.Injury_Resistance
        Main_Form.Table_Players_2014.Rows(index)("Weak_Foot_Usage") = pl14.AbilitySettings.Weak_Foot_Usage
        Main_Form.Table_Players_2014.Rows(index)("Weak_Foot_Accuracy") = pl14.AbilitySettings.Weak_Foot_Accuracy
        Main_Form.Table_Players_2014.Rows(index)("Playing_Styles") = pl14.PlayerIndex.PlayingStyles
        Main_Form.Table_Players_2014.Rows(index)("Trickster") = pl14.PlayerIndex.COMPlayingStyles.Trickster
        Main_Form.Table_Players_2014.Rows(index)("Mazing_Run") = pl14.PlayerIndex.COMPlayingStyles.Mazing_Run
        Main_Form.Table_Players_2014.Rows(index)("Speeding_Bullet") = pl14.PlayerIndex.COMPlayingStyles.Speeding_Bullet
        Main_Form.Table_Players_2014.Rows(index)("Incisive_Run") = pl14.PlayerIndex.COMPlayingStyles.Incisive_Run
        Main_Form.Table_Players_2014.Rows(index)("Long_Ball_Expert") = pl14.PlayerIndex.COMPlayingStyles.Long_Ball_Expert
        Main_Form.Table_Players_2014.Rows(index)("Early_Cross") = pl14.PlayerIndex.COMPlayingStyles.Early_Cross
        Main_Form.Table_Players_2014.Rows(index)("Long_Ranger") = pl14.PlayerIndex.COMPlayingStyles.Long_Ranger
        Main_Form.Table_Players_2014.Rows(index)("Scissors_Feint") = pl14.PlayerIndex.SkillsPlayingStyles.Scissors_Feint
        Main_Form.Table_Players_2014.Rows(index)("Flip_Flap") = pl14.PlayerIndex.SkillsPlayingStyles.Flip_Flap
        Main_Form.Table_Players_2014.Rows(index)("Marseille_Turn") = pl14.PlayerIndex.SkillsPlayingStyles.Marseille_Turn
        Main_Form.Table_Players_2014.Rows(index)("Sombrero") = pl14.PlayerIndex.SkillsPlayingStyles.Sombrero
        Main_Form.Table_Players_2014.Rows(index)("Precise_Touch") = pl14.PlayerIndex.SkillsPlayingStyles.Precise_Touch
        Main_Form.Table_Players_2014.Rows(index)("Long_Range_Drive") = pl14.PlayerIndex.SkillsPlayingStyles.Long_Range_Drive
        Main_Form.Table_Players_2014.Rows(index)("Knuckle_Shot") = pl14.PlayerIndex.SkillsPlayingStyles.Knuckle_Shot
        Main_Form.Table_Players_2014.Rows(index)("Acrobatic_Finishing") = pl14.PlayerIndex.SkillsPlayingStyles.Acrobatic_Finishing
        Main_Form.Table_Players_2014.Rows(index)("First_Time_Shot") = pl14.PlayerIndex.SkillsPlayingStyles.First_Time_Shot
        Main_Form.Table_Players_2014.Rows(index)("One_Touch_Pass") = pl14.PlayerIndex.SkillsPlayingStyles.One_Touch_Pass
        Main_Form.Table_Players_2014.Rows(index)("Weighted_Pass") = pl14.PlayerIndex.SkillsPlayingStyles.Weighted_Pass
        Main_Form.Table_Players_2014.Rows(index)("Pinpoint_Crossing") = pl14.PlayerIndex.SkillsPlayingStyles.Pinpoint_Crossing
        Main_Form.Table_Players_2014.Rows(index)("Outside_Curler") = pl14.PlayerIndex.SkillsPlayingStyles.Outside_Curler
        Main_Form.Table_Players_2014.Rows(index)("Low_Punt_Trajectory") = pl14.PlayerIndex.SkillsPlayingStyles.Low_Punt_Trajectory
        Main_Form.Table_Players_2014.Rows(index)("Long_Throw") = pl14.PlayerIndex.SkillsPlayingStyles.Long_Throw
        Main_Form.Table_Players_2014.Rows(index)("GK_Long_Throw") = pl14.PlayerIndex.SkillsPlayingStyles.GK_Long_Throw
        Main_Form.Table_Players_2014.Rows(index)("Man_Marking") = pl14.PlayerIndex.SkillsPlayingStyles.Man_Marking
        Main_Form.Table_Players_2014.Rows(index)("Track_Back") = pl14.PlayerIndex.SkillsPlayingStyles.Track_Back
        Main_Form.Table_Players_2014.Rows(index)("Captaincy") = pl14.PlayerIndex.SkillsPlayingStyles.Captaincy
        Main_Form.Table_Players_2014.Rows(index)("Super_Sub") = pl14.PlayerIndex.SkillsPlayingStyles.Super_Sub

        Main_Form.Table_Players_2014.Rows(index)("Height") = pl14.Physique.Height
        Main_Form.Table_Players_2014.Rows(index)("Weight") = pl14.Physique.Weight

        ' These six motion columns have their own names rather than the property names, so the
        ' table schema and these lines must change together.
        Main_Form.Table_Players_2014.Rows(index)("MouvDribble") = pl14.Motion.Dribbling
        Main_Form.Table_Players_2014.Rows(index)("CoupFranc") = pl14.Motion.FreeKick
        Main_Form.Table_Players_2014.Rows(index)("TirauBut") = pl14.Motion.PenaltyKick
        Main_Form.Table_Players_2014.Rows(index)("Degagement") = pl14.Motion.PuntKick
        Main_Form.Table_Players_2014.Rows(index)("Danseapresbut1") = pl14.Motion.GoalCelebration1
        Main_Form.Table_Players_2014.Rows(index)("Danseapresbut2") = pl14.Motion.GoalCelebration2

        ' The four membership columns are set to -1 only while still empty, so a value already
        ' written into them survives when the player is read again, and the row never keeps DBNull
        ' there.
        If IsDBNull(Main_Form.Table_Players_2014.Rows(index)("Team")) = True Then Main_Form.Table_Players_2014.Rows(index)("Team") = -1
        If IsDBNull(Main_Form.Table_Players_2014.Rows(index)("SelNat")) = True Then Main_Form.Table_Players_2014.Rows(index)("SelNat") = -1
        If IsDBNull(Main_Form.Table_Players_2014.Rows(index)("Classic")) = True Then Main_Form.Table_Players_2014.Rows(index)("Classic") = -1
        If IsDBNull(Main_Form.Table_Players_2014.Rows(index)("Other")) = True Then Main_Form.Table_Players_2014.Rows(index)("Other") = -1

    End Sub


    ''' <summary>
    ''' Reads appearance record number index from Parametres_2014.Players_Appearance_Data_OF2014 the
    ''' same way as the main read. Its face and accessory values go to the Table_Players_2014 row
    ''' matched by player ID, which need not be row index.
    ''' </summary>
    Public Sub LireDataPlayer_Appearance_2014(ByVal index As Integer)
        ' As with the main record, a new array of one appearance record length replaces the stored
        ' bytes for this slot, and the copy starts at appearance length times index.
        ReDim players_Appearance_OF2014(index)(Parametres_2014.Data_Players_Appearance_Lenght_2014 - 1)
        Buffer.BlockCopy(Parametres_2014.Players_Appearance_Data_OF2014, Parametres_2014.Data_Players_Appearance_Lenght_2014 * index, players_Appearance_OF2014(index), 0, Parametres_2014.Data_Players_Appearance_Lenght_2014)

        ' The appearance bytes go through the same Player constructor as the main record, and the
        ' result replaces whatever pl_a14 held.
        pl_a14 = New PES2014Lib.Player2014.Player(players_Appearance_OF2014(index), Editing_Mode)

        ' Only the ID column of the appearance table row is written. It is written before the ID
        ' check, so a zero or negative ID is still recorded.
        Main_Form.Table_Players_Appearance_2014.Rows(index)("ID") = pl_a14.Face.PlayerID

        ' With an ID of zero or below, the method ends after writing the ID and no row of
        ' Table_Players_2014 is touched.
        If pl_a14.Face.PlayerID > 0 Then
            ' An empty string from the lookup ends the method with the player table unchanged; the
            ' lookup runs again on the next line with the same ID.
            If Find_Player_Index_Appearance_2014(pl_a14.Face.PlayerID) = "" Then Exit Sub
            ' The lookup result becomes an Integer by implicit conversion, so once the empty case
            ' is ruled out it has to be numeric text.
            Dim iddd As Integer = Find_Player_Index_Appearance_2014(pl_a14.Face.PlayerID)
            ' From here each value goes to row iddd of Table_Players_2014, next to that player's
            ' main data. Several column names differ from the property names, as with the eye
            ' colour and uniform columns.
            Main_Form.Table_Players_2014.Rows(iddd)("FaceMode") = pl_a14.Face.Face_Mode
            Main_Form.Table_Players_2014.Rows(iddd)("SkinColor") = pl_a14.Face.Skin_Colour
            Main_Form.Table_Players_2014.Rows(iddd)("SkinTexture") = pl_a14.Face.Skin_Type
            Main_Form.Table_Players_2014.Rows(iddd)("Wrinkles") = pl_a14.Face.Wrinkles
            Main_Form.Table_Players_2014.Rows(iddd)("Eyes_Color1") = pl_a14.Face.Eye_Brightness
            Main_Form.Table_Players_2014.Rows(iddd)("Eyes_Color2") = pl_a14.Face.Iris_Colour
            Main_Form.Table_Players_2014.Rows(iddd)("Boots") = pl_a14.Accessories.Boots
            Main_Form.Table_Players_2014.Rows(iddd)("Wristband") = pl_a14.Accessories.Wristband
            Main_Form.Table_Players_2014.Rows(iddd)("CWBR") = pl_a14.Accessories.Wristband_Right_Colour
            Main_Form.Table_Players_2014.Rows(iddd)("CWBL") = pl_a14.Accessories.Wristband_Left_Colour
            Main_Form.Table_Players_2014.Rows(iddd)("Gloves") = pl_a14.Accessories.Player_Gloves
            Main_Form.Table_Players_2014.Rows(iddd)("UnderShort") = pl_a14.Accessories.Undershorts
            Main_Form.Table_Players_2014.Rows(iddd)("Tape") = pl_a14.Accessories.Tape
            Main_Form.Table_Players_2014.Rows(iddd)("UniformSocks") = pl_a14.Accessories.Sock_Length
            Main_Form.Table_Players_2014.Rows(iddd)("UniformSleeves") = pl_a14.Accessories.Sleeves
            Main_Form.Table_Players_2014.Rows(iddd)("Untucked") = pl_a14.Accessories.Shirttail
            Main_Form.Table_Players_2014.Rows(iddd)("Inners") = pl_a14.Accessories.Long_Sleeved_Inners
            Main_Form.Table_Players_2014.Rows(iddd)("Spectacles") = pl_a14.Accessories.Spectacles
            Main_Form.Table_Players_2014.Rows(iddd)("Spectacles_Color") = pl_a14.Accessories.Spectacles_Colour
        End If

    End Sub
#End Region


#End Region

End Class
