' Treats one player record, held as a raw byte array, as a set of typed properties that read and
' write that array in place. A caller hands the record in through PlayerByte, and each property
' then decodes its field from a fixed offset. Names are stored as NUL-padded UTF-8, identifiers as
' integers in BitConverter's byte order, and most attributes as bit ranges carved out with Mod and
' integer division. Many attributes share a byte or a word with other data, so each setter works
' out the old bits and swaps in only its own, leaving the rest untouched. Until PlayerByte is set
' the array is empty, so any property access throws.
Partial Public Class Player144

    ''' <summary>
    ''' Offsets are byte positions from the start of playerData, given in hex, and a trailing
    ''' comment gives the decimal. A matching _Lenght field gives a field's size in bytes.
    ''' </summary>
    Dim Player_ID_Offset As Integer = &H0
    Dim First_ID_Offset As Integer = &H0
    Dim Fake_ID_Offset As Integer = &H2

    ''' <summary>
    ''' The Japanese name field covers bytes 0x04 to 0x2D (42 bytes) and ends right where the player
    ''' name starts.
    ''' </summary>
    Dim Player_Japanese_Name_Offset As Integer = &H4
    Dim Player_Japanese_Name_Lenght As Integer = &H2A

    ''' <summary>
    ''' The player name spans 0x2E to 0x5B, and the shirt name starts at 0x5C just after it.
    ''' </summary>
    Dim Player_Name_Offset As Integer = &H2E '46
    Dim Player_Name_Lenght As Integer = &H2E '46

    ''' <summary>
    ''' The shirt name spans 0x5C to 0x6B.
    ''' </summary>
    Dim Shirt_Name_Offset As Integer = &H5C '92
    Dim Shirt_Name_Lenght As Integer = &H10 '16

    Dim Callname_Offset As Integer = &H4
    Dim Nationality_Offset As Integer = &HA

    Dim Age_Offset As Integer = &H10
    Dim Stronger_Foot_Offset As Integer = &H2A
    Dim Growth_Type_Offset As Integer = &H0
    Dim Reputation_Offset As Integer = &H0

    Dim GK_Offset As Integer = &H27
    Dim CB_Offset As Integer = &H26
    Dim LB_Offset As Integer = &H27
    Dim RB_Offset As Integer = &H27
    Dim DMF_Offset As Integer = &H25
    Dim CMF_Offset As Integer = &H26
    Dim LMF_Offset As Integer = &H26
    Dim RMF_Offset As Integer = &H26
    Dim AMF_Offset As Integer = &H25
    Dim LWF_Offset As Integer = &H1B
    Dim RWF_Offset As Integer = &H23
    Dim SS_Offset As Integer = &H17
    Dim CF_Offset As Integer = &H13
    Dim Registered_Position_Offset As Integer = &H1F

    ''' <summary>
    ''' Attacking_Prowess and Ball_Control are read as 16-bit words starting at these offsets, so
    ''' each of those properties touches the named byte and the one after it.
    ''' </summary>
    Dim Attacking_Prowess_Offset As Integer = &H11
    Dim Ball_Control_Offset As Integer = &H14
    ''' <summary>
    ''' Defence, Body_Balance, Stamina, Top_Speed, Response and Agility each have their own byte,
    ''' with bit 7 used as a flag. Defence_Resistance instead uses only the low 2 bits of its byte.
    ''' </summary>
    Dim Defence_Offset As Integer = &H7B
    Dim Body_Balance_Offset As Integer = &H7C
    Dim Stamina_Offset As Integer = &H7D
    Dim Top_Speed_Offset As Integer = &H7E
    Dim Defence_Resistance_Offset As Integer = &H7F
    Dim Response_Offset As Integer = &H80
    Dim Agility_Offset As Integer = &H81
    Dim Dribble_Accuracy_Offset As Integer = &H14

    Dim Dribble_Speed_Offset As Integer = &H83
    Dim Short_Pass_Accuracy_Offset As Integer = &H84
    Dim Short_Pass_Speed_Offset As Integer = &H85
    Dim Long_Pass_Accuracy_Offset As Integer = &H86
    Dim Long_Pass_Speed_Offset As Integer = &H87

    Dim Shot_Accuracy_Offset As Integer = &H88
    Dim Shot_Power_Offset As Integer = &H89
    Dim Shot_Technique_Offset As Integer = &H8A
    Dim Free_Kick_Accuracy_Offset As Integer = &H8B
    Dim Swerve_Offset As Integer = &H8C
    Dim Header_Offset As Integer = &H8D
    Dim Jump_Offset As Integer = &H8E
    Dim Teamwork_Offset As Integer = &H8F
    Dim Attack_Resistance_Offset As Integer = &H91
    Dim Mentality_Offset As Integer = &H92
    Dim GK_Skills_Offset As Integer = &H93
    Dim Condition_Fitness_Offset As Integer = &H95

    Dim Injury_Offset As Integer = &H21
    Dim Weak_Foot_Accuracy_Offset As Integer = &H95
    Dim Weak_Foot_Frequence_Offset As Integer = &H94

    Dim P01_Offset As Integer = &H9D
    Dim P02_Offset As Integer = &H9E
    Dim P03_Offset As Integer = &H9E
    Dim P04_Offset As Integer = &H9E
    Dim P05_Offset As Integer = &H9E
    Dim P06_Offset As Integer = &H9E
    Dim P07_Offset As Integer = &H9E
    Dim P08_Offset As Integer = &H9E
    Dim P09_Offset As Integer = &H9F
    Dim P10_Offset As Integer = &H9F
    Dim P11_Offset As Integer = &H9F
    Dim P12_Offset As Integer = &H9F
    Dim P13_Offset As Integer = &H9F
    Dim P14_Offset As Integer = &H9F
    Dim P15_Offset As Integer = &HA1
    Dim P16_Offset As Integer = &HA1
    Dim P17_Offset As Integer = &H90
    Dim P18_Offset As Integer = &H91
    Dim S01_Offset As Integer = &H96
    Dim S02_Offset As Integer = &H96
    Dim S03_Offset As Integer = &H98
    Dim S04_Offset As Integer = &H97
    Dim S05_Offset As Integer = &HA2
    Dim S06_Offset As Integer = &H9B
    Dim S07_Offset As Integer = &H9D
    Dim S08_Offset As Integer = &H9B
    Dim S09_Offset As Integer = &H9B
    Dim S10_Offset As Integer = &H99
    Dim S11_Offset As Integer = &H9C
    Dim S12_Offset As Integer = &H9C
    Dim S13_Offset As Integer = &H9D
    Dim S14_Offset As Integer = &HA2
    Dim S15_Offset As Integer = &H7D
    Dim S16_Offset As Integer = &H7F
    Dim S17_Offset As Integer = &H81
    Dim S18_Offset As Integer = &H83
    Dim S19_Offset As Integer = &H8B
    Dim S20_Offset As Integer = &H8D
    Dim S21_Offset As Integer = &H8F
    Dim S22_Offset As Integer = &H92
    Dim S23_Offset As Integer = &H93
    Dim S24_Offset As Integer = &H96
    Dim S25_Offset As Integer = &H96
    Dim S26_Offset As Integer = &H96

    Dim Centre_Offset As Integer = &H87
    Dim Dribbling_Offset As Integer = &H88
    Dim Tactical_Dribbling_Offset As Integer = &H89

    Dim Positionning_Offset As Integer = &H8A
    Dim Playmaking_Offset As Integer = &H8C
    Dim Scoring_Offset As Integer = &H8E
    Dim Post_Player_Offset As Integer = &H90
    Dim DF_Positionning_Offset As Integer = &H91
    Dim Shoot_From_Distance_Offset As Integer = &H92
    Dim Side_Offset As Integer = &H93

    Dim Special_Curling_Shot_Offset As Integer = &H9B

    Dim P01_Overlapping_Run_Offset As Integer = &H9D
    Dim P02_Deep_Cover_Offset As Integer = &H9D

    Dim S14_Cruyff_Turn_Offset As Integer = &H99
    Dim S15_Classical_Roulette_Offset As Integer = &H9B
    Dim S16_One_Footed_Roulette_Offset As Integer = &H9B
    Dim S17_FlipFlap_Offset As Integer = &H99
    Dim S18_CR7_Offset As Integer = &H9B
    Dim S19_Special_Step_Over_Offset As Integer = &H9C
    Dim S20_Chip_Ball_Offset As Integer = &H9C

    Dim H21_Offset As Integer = &H9E
    Dim H22_Offset As Integer = &H9F
    Dim H23_Offset As Integer = &H9F

    Dim H31_Offset As Integer = &H96
    Dim H32_Offset As Integer = &H96
    Dim H33_Offset As Integer = &H96

    Dim Dribbling_Style_Offset As Integer = &H27
    Dim Free_Kick_Style_Offset As Integer = &H20
    Dim Penalty_Kick_Style_Offset As Integer = &H22
    Dim Drop_Kick_Style_Offset As Integer = &H28
    Dim Goal_Celebration1_Offset As Integer = &HE
    Dim Goal_Celebration2_Offset As Integer = &HF

    Dim Hair_Mode_Offset As Integer = &HA7
    Dim Hair_Slot_Offset As Integer = &HA8
    Dim Hair_Color1_R_Offset As Integer = &HAE
    Dim Hair_Color2_G_Offset As Integer = &HB2
    Dim Hair_Color3_B_Offset As Integer = &HB4

    Dim Accessory_Hair_Color1_R_Offset As Integer = &HBC
    Dim Accessory_Hair_Color2_G_Offset As Integer = &HBD
    Dim Accessory_Hair_Color3_B_Offset As Integer = &HC0

    Dim Extra_Byte_HandF_Offset As Integer = &HA9

    Dim Face_Slot_Offset As Integer = &HAA

    Dim Face_Mode_Offset As Integer = &HDA
    Dim Edited_Mode_Offset As Integer = &H75
    Dim Edited_Mode2_Offset As Integer = &HA1
    Dim Edited_Mode3_Offset As Integer = &HD9
    Dim Edited_Mode4_Offset As Integer = &HA7

    Dim Skin_Color_Offset As Integer = &HBB
    Dim Skin_Type_Offset As Integer = &HCA
    Dim Wrinkles_Offset As Integer = &HCC

    Dim Facial_Build_Offset As Integer = &HDE

    Dim Jaw_Width_Height_Offset As Integer = &HA9
    Dim Jaw_Width_Width_Offset As Integer = &HAB

    Dim Cheekbone_Size_Offset As Integer = &HC0
    Dim Cheek_Size_Offset As Integer = &HBF

    Dim Face_Size_Offset As Integer = &HD6

    Dim Face_Position_Offset As Integer = &HAD
    Dim Forehead_Offset As Integer = &HB3
    Dim Brows_Eyebrow_Shape_Offset As Integer = &HDD
    Dim Brows_Eyebrow_Thickness_Offset As Integer = &HDD
    Dim Brows_Eyebrow_Type_Offset As Integer = &HDD
    Dim Brows_Angle_Offset As Integer = &HB0
    Dim Brows_Height_Offset As Integer = &HAD
    Dim Brows_Eyebrow_Spacing_Offset As Integer = &HB0
    Dim Brows_Brow_Lenght_Offset As Integer = &HAE
    Dim Brows_Depth_Forehead_Offset As Integer = &HB1
    Dim Brows_Darkness_Offset As Integer = &HA4

    Dim Eyebrow_Color1_R_Offset As Integer = &HDC
    Dim Eyebrow_Color2_G_Offset As Integer = &HDC
    Dim Eyebrow_Color3_B_Offset As Integer = &HD7

    Dim Eyes_Eyes_Offset As Integer = &HCB
    Dim Eyes_Bottom_Eyelid_Offset As Integer = &HDE
    Dim Eyes_Eye_Shape_Offset As Integer = &HB7
    Dim Eyes_Size_Upper_Offset As Integer = &HB5
    Dim Eyes_Size_Lower_Offset As Integer = &HB8
    Dim Eyes_Eye_Width_Offset As Integer = &HB5
    Dim Eyes_Eye_Position_Height_Offset As Integer = &HB1
    Dim Eyes_Eye_Position_Distance_Offset As Integer = &HB3
    Dim Eyes_Inner_Eye_Corner_Offset As Integer = &HB7
    Dim Eyes_Eye_Corner_Offset As Integer = &HD5
    Dim Eyes_Depth_Offset As Integer = &HB4
    Dim Eyes_Pupil_Size_Offset As Integer = &HB9
    Dim Eyes_Pupil_Position_Vert_Offset As Integer = &HD6
    Dim Eyes_Pupil_Position_Hori_Offset As Integer = &HCB
    Dim Eyes_Eye_Brightness_Offset As Integer = &HA4
    Dim Eyes_Pupil_Color_Offset As Integer = &HA6

    Dim Ears_Ear_Shape_Offset As Integer = &HD5
    Dim Ears_Size_Lenght_Offset As Integer = &HD4
    Dim Ears_Size_Width_Offset As Integer = &HCC

    Dim Nose_Nose_Depth_Size1_Offset As Integer = &HBE
    Dim Nose_Nose_Depth_Size2_Offset As Integer = &HBC
    Dim Nasal_Bridge_Width_Lenght_Offset As Integer = &HBA
    Dim Nasal_Bridge_Width_Width_Offset As Integer = &HBB
    Dim Nasal_Bridge_Offset As Integer = &HBF

    Dim Nose_Angle_Offset As Integer = &HBD
    Dim Nostril_Shape_Angle_Offset As Integer = &HC2
    Dim Nostril_Shape_Thickness_Offset As Integer = &HC3
    Dim Nostril_Size_Offset As Integer = &HC1

    Dim Mouth_Type_Offset As Integer = &HCE
    Dim Mouth_Width_Offset As Integer = &HC3
    Dim Mouth_Position_Offset As Integer = &HC4
    Dim Mouth_Depth_Lip_Protusion_Offset As Integer = &HC6
    Dim Mouth_Depth_Offset As Integer = &HC4
    Dim Mouth_Upper_Lip_Thickness_Offset As Integer = &HC5
    Dim Mouth_Upper_Lip_Shape_Offset As Integer = &HC7
    Dim Mouth_Lower_Lip_Thickness_Offset As Integer = &HC5
    Dim Mouth_Lower_Lip_Shape_Offset As Integer = &HC8
    Dim Mouth_Shape_Offset As Integer = &HC6

    Dim Jaw_Lenght_Offset As Integer = &HC8
    Dim Jaw_Width_Offset As Integer = &HC9
    Dim Jaw_Depth_Offset As Integer = &HCA
    Dim Jaw_Neck_Line_Offset As Integer = &HA4

    Dim Beard_Type_Offset As Integer = &HAC
    Dim Beard_Darkness_Offset As Integer = &HAC

    Dim Beard_Color1_R_Offset As Integer = &HB6
    Dim Beard_Color2_G_Offset As Integer = &HB8
    Dim Beard_Color3_B_Offset As Integer = &HB9

    Dim Height_Offset As Integer = &HC
    Dim Weight_Offset As Integer = &HD
    Dim Boots_Offset As Integer = &HCD
    Dim Friendship_Bracelet_Right_Offset As Integer = &HC7
    Dim Friendship_Bracelet_Right_Color_Offset As Integer = &HC2
    Dim Friendship_Bracelet_Left_Offset As Integer = &HC9
    Dim Friendship_Bracelet_Left_Color_Offset As Integer = &HC9
    Dim Wristband_Right_Offset As Integer = &HC4
    Dim Wristband_Right_Color_Offset As Integer = &HB1
    Dim Wristband_Left_Offset As Integer = &HC5
    Dim Wristband_Left_Color_Offset As Integer = &HC1
    Dim Gloves_Offset As Integer = &HAC
    Dim Undershorts_Offset As Integer = &HAF
    Dim Undershorts_Color_Offset As Integer = &HAD
    Dim Tape_Offset As Integer = &HCC
    Dim Uniform_Sleeves_Offset As Integer = &HAF
    Dim Untucked_Shirt_Offset As Integer = &HA5
    Dim Uniform_Socks_Offset As Integer = &HD5
    Dim Inners_Offset As Integer = &HCC
    Dim Tight_Kit_Offset As Integer = &HC7

    Dim Neck_Lenght_Offset As Integer = &HCF
    Dim Neck_Size_Offset As Integer = &HCE
    Dim Shoulder_Height_Offset As Integer = &HD2
    Dim Shoulder_Width_Offset As Integer = &HD3
    Dim Waist_Size_Offset As Integer = &HD0
    Dim Arm_Size_Offset As Integer = &HD0
    Dim Thigh_Size_Offset As Integer = &HD1
    Dim Calf_Size_Offset As Integer = &HD1
    Dim Leg_Lenght_Offset As Integer = &HD2
    Dim Chest_Measurement_Offset As Integer = &HCF
    Dim Head_Lenght_Offset As Integer = &HD3
    Dim Head_Width_Offset As Integer = &HA6
    Dim Head_Depth_Offset As Integer = &HD4

    ''' <summary>
    ''' This is the record that every property reads and writes. The properties here reach up to
    ''' byte 0x81, so a record shorter than 0x82 bytes makes some of them throw.
    ''' </summary>
    Public playerData() As Byte = New Byte() {}
    Public HasLinkedFace2 As Boolean
    Public HasLinkedHair2 As Boolean

    ''' <summary>
    ''' Stores the caller's array itself rather than a copy. Every setter below therefore changes
    ''' the caller's bytes directly, and the caller sees the edits without any save step.
    ''' </summary>
    Public WriteOnly Property PlayerByte As Byte()
        Set(value As Byte())
            playerData = value
        End Set
    End Property

    Public Property PlayedID As UInt32
        Get
            ' The 4-byte ID at offset 0. Writing it also rewrites the two 16-bit halves that
            ' FirstID and FakeID read.
            Return BitConverter.ToUInt32(playerData, Player_ID_Offset)
        End Get
        Set(value As UInt32)
            Buffer.BlockCopy(BitConverter.GetBytes(value), 0, playerData, Player_ID_Offset, 4)
        End Set
    End Property

    Public ReadOnly Property FirstID As Integer
        Get
            ' Returns the 16 bits at offset 0, the lower half of the ID word, widened to Integer.
            Return BitConverter.ToUInt16(playerData, First_ID_Offset)
        End Get
    End Property

    Public ReadOnly Property FakeID As Integer
        Get
            ' Returns the 16 bits at offset 2, the upper half of the ID word on a little-endian
            ' machine. For ID 1048600 (0x00100018), FirstID is 24 and FakeID is 16.
            Return BitConverter.ToUInt16(playerData, Fake_ID_Offset)
        End Get
    End Property

    Public ReadOnly Property PlayedType As String
        Get
            Dim r As String = ""
            ' The ID is read as a signed Int32 and matched against inclusive ranges from top to
            ' bottom. An ID of 2^31 or more comes back negative and lands in Case Else as "Added",
            ' as does any ID from 1048736 up. For example, 1048600 gives "Edited" and 51500 gives
            ' "Extended".
            Dim ID As Integer = BitConverter.ToInt32(playerData, Player_ID_Offset)
            Select Case ID
                Case 0
                    Return "Dummy"
                Case 1 To 49999
                    Return "Default"
                Case 50000 To 51484
                    Return "ML Young"
                Case 51485 To 54195
                    Return "Extended"
                Case 54196 To 54244
                    Return "Staff"
                Case 54245 To 65587
                    Return "Extended"
                Case 65588 To 1048575
                    Return "Fake"
                Case 1048576 To 1048735
                    Return "Edited"
                Case Else
                    Return "Added"
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Writes the UTF-8 form of value at Offset, cut to the whole characters that fit in Lenght
    ''' bytes.
    ''' </summary>
    Private Sub Write_Text(ByVal value As String, ByVal Offset As Integer, ByVal Lenght As Integer)
        Dim TextBytes As Byte() = Player2014.PlayerNameClass.FitUtf8(value, Lenght)
        ' Nothing past TextBytes.Length is written, and no NUL terminator is added. The getters
        ' rely on a zero byte after the text, which the setters' clearing loops provide unless the
        ' text fills the whole field.
        Buffer.BlockCopy(TextBytes, 0, playerData, Offset, TextBytes.Length)
    End Sub

    Public Property Player_Japanese_Name As String
        Get
            Dim converter As New System.Text.UTF8Encoding
            ' Decodes all 42 bytes, then keeps only the text before the first NUL, so the bytes
            ' for "Ab" followed by zeros give "Ab". A name that fills the whole field has no NUL
            ' and is returned whole.
            Dim name As String = converter.GetString(playerData, Player_Japanese_Name_Offset, Player_Japanese_Name_Lenght)
            Return name.Split(New Char() {Chr(&H0)})(0)
        End Get

        Set(value As String)
            ' Zeroes bytes 0x04 through 0x2D so that the padding after the new text is NUL, which
            ' lets the getter's split end the name there.
            For i As Integer = Player_Japanese_Name_Offset To Player_Japanese_Name_Offset + Player_Japanese_Name_Lenght - 1
                playerData(i) = &H0
            Next
            Write_Text(value, Player_Japanese_Name_Offset, Player_Japanese_Name_Lenght)
        End Set
    End Property

    Public Property PlayerName As String
        Get
            Dim converter As New System.Text.UTF8Encoding
            ' Uses the same NUL-cut decoding as the Japanese name, over the 46-byte field at 0x2E.
            Dim name As String = converter.GetString(playerData, Player_Name_Offset, Player_Name_Lenght)
            Return name.Split(New Char() {Chr(&H0)})(0)
        End Get

        Set(value As String)
            ' The field is cleared first so that leftovers from a longer previous name are not
            ' read back.
            For i As Integer = Player_Name_Offset To Player_Name_Offset + Player_Name_Lenght - 1
                playerData(i) = &H0
            Next
            Write_Text(value, Player_Name_Offset, Player_Name_Lenght)
        End Set
    End Property

    Public Property ShirtName As String
        Get
            Dim converter As New System.Text.UTF8Encoding
            Dim name As String = converter.GetString(playerData, Shirt_Name_Offset, Shirt_Name_Lenght)
            ' After the NUL cut, leading and trailing spaces are also trimmed, so a stored " ABC "
            ' reads back as "ABC".
            Return name.Split(New Char() {Chr(&H0)})(0).Trim(" "c)
        End Get

        Set(value As String)
            ' The field is cleared first.
            For i As Integer = Shirt_Name_Offset To Shirt_Name_Offset + Shirt_Name_Lenght - 1
                playerData(i) = &H0
            Next
            Write_Text(value, Shirt_Name_Offset, Shirt_Name_Lenght)
        End Set
    End Property

    Public Property CallName As UInt32
        Get
            ' Reads four bytes at offset 4 as an unsigned integer. The setter always writes all
            ' four bytes of the value.
            Return BitConverter.ToUInt32(playerData, Callname_Offset)
        End Get
        Set(value As UInt32)
            Buffer.BlockCopy(BitConverter.GetBytes(value), 0, playerData, Callname_Offset, 4)
        End Set
    End Property

    Public Property StrongerFoot As String
        Get
            Dim s1 As Integer
            Dim s2 As Integer
            Dim s3 As Integer
            Dim s4 As Integer
            Dim s5 As Integer
            Dim s6 As Integer
            Dim s7 As Integer

            ' The chain of Mod steps reduces the byte to byte Mod 2, which is bit 0. Bit 0 set
            ' reads as "Left" and clear reads as "Right"; for example, 0x37 (55) ends at 1, so it
            ' reads "Left".
            s1 = playerData(Stronger_Foot_Offset) Mod 128
            s2 = s1 Mod 64
            s3 = s2 Mod 32
            s4 = s3 Mod 16
            s5 = s4 Mod 8
            s6 = s5 Mod 4
            s7 = s6 Mod 2

            If s7 > 0 Then
                Return "Left"
            Else
                Return "Right"
            End If
        End Get

        Set(value As String)
            Dim s1 As Integer
            Dim s2 As Integer
            Dim s3 As Integer
            Dim s4 As Integer
            Dim s5 As Integer
            Dim s6 As Integer
            Dim s7 As Integer

            s1 = playerData(Stronger_Foot_Offset) Mod 128
            s2 = s1 Mod 64
            s3 = s2 Mod 32
            s4 = s3 Mod 16
            s5 = s4 Mod 8
            s6 = s5 Mod 4
            s7 = s6 Mod 2

            ' Only bit 0 changes. "Right" subtracts 1 if the bit is set, and any other string, not
            ' just "Left", adds 1 if it is clear. The other seven bits keep their values because
            ' the step is taken only when bit 0 is known to be 1 or 0. For example, 55 set to
            ' "Right" becomes 54.
            If value = "Right" Then
                If s7 > 0 Then
                    playerData(Stronger_Foot_Offset) -= 1
                End If
            Else
                If s7 <= 0 Then
                    playerData(Stronger_Foot_Offset) += 1
                End If
            End If
        End Set
    End Property

    Public Property Nationality As Integer
        Get
            ' Reads the two bytes at 0x0A as an unsigned 16-bit value.
            Return BitConverter.ToUInt16(playerData, Nationality_Offset)
        End Get
        Set(value As Integer)
            ' GetBytes of the Integer gives four bytes, and only the first two are copied. On a
            ' little-endian machine the value is therefore stored modulo 65536, so 70000 is stored
            ' as 4464.
            Buffer.BlockCopy(BitConverter.GetBytes(value), 0, playerData, Nationality_Offset, 2)
        End Set
    End Property

    Public Property Age As Integer
        Get
            Dim s1 As Integer
            Dim s2 As Integer
            ' The two Mod steps keep the low 6 bits, so age runs from 0 to 63 and bits 6 and 7
            ' hold other data. For example, 0xD9 (217) gives 217 Mod 128 = 89, then 89 Mod 64 =
            ' 25.
            s1 = playerData(Age_Offset) Mod 128
            s2 = s1 Mod 64
            Return s2

        End Get

        Set(value As Integer)
            Dim s1 As Integer
            Dim s2 As Integer
            s1 = playerData(Age_Offset) Mod 128
            s2 = s1 Mod 64
            ' Subtracts the old 6-bit age and adds the new one, which leaves bits 6 and 7 alone
            ' when value is 0 to 63. For example, 217 set to 30 becomes 217 - 25 + 30 = 222. Under
            ' VB's default overflow checking, a result outside 0 to 255 fails when stored back
            ' into the byte.
            playerData(Age_Offset) = playerData(Age_Offset) - s2 + value
        End Set
    End Property

    Public Property Injury As String
        Get
            ' Integer division by 64 takes the top two bits (0 to 3), and adding 1 gives 1 to 4.
            ' The number is handed back as text through VB's implicit conversion, so 0x85 (133) \
            ' 64 = 2 reads as "3".
            Dim i As Integer = playerData(Injury_Offset) \ 64
            Return i + 1
        End Get

        Set(value As String)
            Dim i As Integer = playerData(Injury_Offset) \ 64
            ' The string is converted to a number implicitly, so non-numeric text throws. The top
            ' two bits are replaced by value - 1 and the low six bits are kept, so 133 set to "1"
            ' becomes 133 - 128 + 0 = 5. CByte rejects any result above 255, for example "5" on a
            ' byte whose low bits are not all zero.
            playerData(Injury_Offset) = CByte(playerData(Injury_Offset) - (i * 64) + ((value - 1) * 64))
        End Set
    End Property

    Public Property GrowthType As Integer
        Get
            ' The whole byte at this offset is the value. The setter stores it without a mask, so
            ' it has to be 0 to 255.
            Return playerData(Growth_Type_Offset)
        End Get
        Set(value As Integer)
            playerData(Growth_Type_Offset) = value
        End Set
    End Property

    Public Property Reputation As Integer
        Get
            Dim s1 As Integer
            Dim s2 As Integer
            Dim s3 As Integer
            Dim s4 As Integer
            Dim s5 As Integer

            ' The Mod chain ends at Mod 8, so reputation is the low 3 bits, a value from 0 to 7.
            s1 = playerData(Reputation_Offset) Mod 128
            s2 = s1 Mod 64
            s3 = s2 Mod 32
            s4 = s3 Mod 16
            s5 = s4 Mod 8

            Return s5
        End Get

        Set(value As Integer)
            Dim s1 As Integer
            Dim s2 As Integer
            Dim s3 As Integer
            Dim s4 As Integer
            Dim s5 As Integer

            s1 = playerData(Reputation_Offset) Mod 128
            s2 = s1 Mod 64
            s3 = s2 Mod 32
            s4 = s3 Mod 16
            s5 = s4 Mod 8

            ' Replaces only those 3 bits when value is 0 to 7. For example, byte 0x4D (77) holds
            ' 5, and setting 2 gives 77 - 5 + 2 = 74.
            playerData(Reputation_Offset) = playerData(Reputation_Offset) - s5 + value
        End Set
    End Property

    Public Property Attacking_Prowess As Integer
        Get
            Dim s1 As Integer
            Dim s2 As Integer
            Dim s3 As Integer
            Dim s4 As Integer
            Dim s5 As Integer
            Dim s6 As Integer
            Dim s7 As Integer

            ' The word across 0x11 and 0x12 is cut to bits 0 to 9 by Mod 1024, and \16 then drops
            ' bits 0 to 3. That leaves a 6-bit field in bits 4 to 9, stored as the stat minus 40,
            ' so the stat ranges from 40 to 103. For example, word 2613 gives 565, then 35, so the
            ' stat is 75.
            s1 = BitConverter.ToUInt16(playerData, Attacking_Prowess_Offset) Mod 32768
            s2 = s1 Mod 16384
            s3 = s2 Mod 8192
            s4 = s3 Mod 4096
            s5 = s4 Mod 2048
            s6 = s5 Mod 1024
            s7 = s6 \ 16

            Return s7 + 40
        End Get

        Set(value As Integer)
            Dim s1 As Integer
            Dim s2 As Integer
            Dim s3 As Integer
            Dim s4 As Integer
            Dim s5 As Integer
            Dim s6 As Integer
            Dim s7 As Integer

            s1 = BitConverter.ToUInt16(playerData, Attacking_Prowess_Offset) Mod 32768
            s2 = s1 Mod 16384
            s3 = s2 Mod 8192
            s4 = s3 Mod 4096
            s5 = s4 Mod 2048
            s6 = s5 Mod 1024
            s7 = s6 \ 16

            ' Removes the old field (35 * 16 = 560) and adds the new one, so setting 80 on 2613
            ' gives 2613 - 560 + 640 = 2693. Only the low two of the four bytes from GetBytes are
            ' written back. Bits outside 4 to 9 stay as they were as long as value is 40 to 103.
            Dim Attacking_Prowess_Value As Integer = BitConverter.ToUInt16(playerData, Attacking_Prowess_Offset) - (s7 * 16) + ((value - 40) * 16)
            Buffer.BlockCopy(BitConverter.GetBytes(Attacking_Prowess_Value), 0, playerData, Attacking_Prowess_Offset, 2)
        End Set
    End Property

    Public Property Ball_Control As Integer
        Get
            Dim s1 As Integer
            Dim s2 As Integer
            Dim s3 As Integer
            Dim s4 As Integer
            Dim s6 As Integer

            ' The word at 0x14 is cut to its low 12 bits by Mod 4096, and \64 then keeps bits 6 to
            ' 11. This 6-bit field is also stored as the stat minus 40. For example, word 6784
            ' gives 2688, then 42, so the stat is 82.
            s1 = BitConverter.ToUInt16(playerData, Ball_Control_Offset) Mod 32768
            s2 = s1 Mod 16384
            s3 = s2 Mod 8192
            s4 = s3 Mod 4096
            s6 = s4 \ 64

            Return s6 + 40
        End Get

        Set(value As Integer)
            Dim s1 As Integer
            Dim s2 As Integer
            Dim s3 As Integer
            Dim s4 As Integer
            Dim s6 As Integer

            s1 = BitConverter.ToUInt16(playerData, Ball_Control_Offset) Mod 32768
            s2 = s1 Mod 16384
            s3 = s2 Mod 8192
            s4 = s3 Mod 4096
            s6 = s4 \ 64

            ' Swaps bits 6 to 11 the same way as Attacking_Prowess, so setting 90 on 6784 gives
            ' 6784 - 2688 + 3200 = 7296.
            Dim Ball_Control_Value As Integer = BitConverter.ToUInt16(playerData, Ball_Control_Offset) - (s6 * 64) + ((value - 40) * 64)
            Buffer.BlockCopy(BitConverter.GetBytes(Ball_Control_Value), 0, playerData, Ball_Control_Offset, 2)
        End Set
    End Property

    Public Property Defensive_Prowess As Integer
        Get
            ' A byte up to 99 is the stat itself. A larger byte is taken to have bit 7 set as a
            ' flag, and 128 is removed, so 0xCB (203) reads as 75.
            If playerData(Defence_Offset) <= 99 Then
                Return playerData(Defence_Offset)
            Else
                Return playerData(Defence_Offset) - 128
            End If
        End Get

        Set(value As Integer)
            ' The branch follows the byte already stored, not the new value, so the flag bit keeps
            ' its state. Setting 80 on a stored 203 gives 208, and on a stored 60 gives 80.
            If playerData(Defence_Offset) <= 99 Then
                playerData(Defence_Offset) = value
            Else
                playerData(Defence_Offset) = value + 128
            End If
        End Set

    End Property

    Public Property BodyBalance As Integer
        Get
            ' Uses the same bit-7 scheme as Defensive_Prowess, for byte 0x7C.
            If playerData(Body_Balance_Offset) <= 99 Then
                Return playerData(Body_Balance_Offset)
            Else
                Return playerData(Body_Balance_Offset) - 128
            End If
        End Get

        Set(value As Integer)
            If playerData(Body_Balance_Offset) <= 99 Then
                playerData(Body_Balance_Offset) = value
            Else
                playerData(Body_Balance_Offset) = value + 128
            End If
        End Set

    End Property

    Public Property Stamina As Integer
        Get
            ' Stamina at 0x7D follows the same scheme: a set flag bit is stripped on read and put
            ' back on write.
            If playerData(Stamina_Offset) <= 99 Then
                Return playerData(Stamina_Offset)
            Else
                Return playerData(Stamina_Offset) - 128
            End If
        End Get

        Set(value As Integer)
            If playerData(Stamina_Offset) <= 99 Then
                playerData(Stamina_Offset) = value
            Else
                playerData(Stamina_Offset) = value + 128
            End If
        End Set

    End Property

    Public Property TopSpeed As Integer
        Get
            ' Top speed at 0x7E uses the same layout, so a stored 0xE0 (224) reads as 96.
            If playerData(Top_Speed_Offset) <= 99 Then
                Return playerData(Top_Speed_Offset)
            Else
                Return playerData(Top_Speed_Offset) - 128
            End If
        End Get

        Set(value As Integer)
            ' Writing 85 keeps whichever flag state the old byte had, storing either 85 or 213.
            If playerData(Top_Speed_Offset) <= 99 Then
                playerData(Top_Speed_Offset) = value
            Else
                playerData(Top_Speed_Offset) = value + 128
            End If
        End Set

    End Property

    Public Property Defence_Resistance As Integer
        Get
            Dim s1, s2, s3, s4, s5, s6 As Integer

            ' The Mod chain ends at Mod 4 and keeps the low 2 bits of byte 0x7F. Raw values 0, 1
            ' and 2 read as 1, 2 and 3, and raw 3 also reads as 3.
            s1 = playerData(Defence_Resistance_Offset) Mod 128
            s2 = s1 Mod 64
            s3 = s2 Mod 32
            s4 = s3 Mod 16
            s5 = s4 Mod 8
            s6 = s5 Mod 4
            If s6 > 2 Then
                Return s6
            Else
                Return s6 + 1
            End If
        End Get

        Set(value As Integer)

            Dim s1 As Integer
            ' s1 is the current low 2 bits. For example, byte 0x9E (158) has low bits 2, and
            ' setting 1 gives 158 - 2 + 0 = 156.
            s1 = playerData(Defence_Resistance_Offset) Mod 4
            ' Bits 2 to 7 of the byte are kept, and value - 1 becomes the low 2 bits.
            playerData(Defence_Resistance_Offset) = playerData(Defence_Resistance_Offset) - (s1 * 1) + ((value - 1) * 1)
        End Set

    End Property

    Public Property Response As Integer
        Get
            ' Response at 0x80 uses the same flag-bit layout as the other single-byte stats.
            If playerData(Response_Offset) <= 99 Then
                Return playerData(Response_Offset)
            Else
                Return playerData(Response_Offset) - 128
            End If
        End Get

        Set(value As Integer)
            If playerData(Response_Offset) <= 99 Then
                playerData(Response_Offset) = value
            Else
                playerData(Response_Offset) = value + 128
            End If
        End Set

    End Property

    Public Property Agility As Integer
        Get
            ' Agility at 0x81 also strips and restores the flag bit, so a stored 0xDA (218) reads
            ' as 90.
            If playerData(Agility_Offset) <= 99 Then
                Return playerData(Agility_Offset)
            Else
                Return playerData(Agility_Offset) - 128
            End If
        End Get

        Set(value As Integer)
            If playerData(Agility_Offset) <= 99 Then
                playerData(Agility_Offset) = value
            Else
                playerData(Agility_Offset) = value + 128
            End If
        End Set

    End Property

End Class
