' Exposes a player's body, head, face and eyebrow appearance settings as Integer properties. Each
' property decodes one small field packed into the shared playerData byte buffer at its own offset
' constant, and a few fields are read as 16-bit words with BitConverter because they cross a byte
' boundary. Getters isolate a field with integer division and Mod, mostly by powers of two.
' Setters subtract the old field times its place value and add the new field times the same place
' value, so the other bits sharing that byte or word are carried over unchanged. Three encodings
' recur: a signed nibble for -7..7 where 9..15 stand for -7..-1, the same nibble with its sign
' flipped, and 1-based indexes stored as value - 1. Each property reads and writes only the byte
' or two at its own offset, so the properties can be used in any order.
Partial Public Class Player144

#Region "Properties"
#Region "Body"

    ''' <summary>
    ''' Signed value -7..7 kept in the high nibble of the byte at Chest_Measurement_Offset; the low
    ''' nibble is other data and survives every write.
    ''' </summary>
    Public Property Chest_Measurement As Integer
        Get
            ' Integer division by 16 drops the low nibble and leaves 0..15, for example 0xE5 gives
            ' 14.
            Dim half1 As Integer = playerData(Chest_Measurement_Offset) \ &H10S

            ' Stored 0..7 are returned as is, and 9..15 are returned minus 16, so 14 reads as -2.
            ' A stored 8 matches neither case, so the getter ends without a Return and yields the
            ' Integer default 0.
            Select Case half1
                Case 0 To 7
                    Return half1
                Case 9 To 15
                    Return half1 - &H10S
            End Select
        End Get
        Set(value As Integer)
            ' The old nibble is needed so that old_half1 * 16 can be subtracted, leaving only the
            ' low nibble before the new high nibble is added; without it the sum would mix old and
            ' new bits.
            Dim old_half1 As Integer = playerData(Chest_Measurement_Offset) \ &H10S

            ' Only -7..7 is written; any other value matches no case and the byte is left as it
            ' was, without an error.
            Select Case value
                Case 0 To 7
                    playerData(Chest_Measurement_Offset) =
                        CByte(playerData(Chest_Measurement_Offset) - old_half1 * &H10S +
                              (value) * &H10S)
                ' Negative values are stored as 16 + value. With byte 0x35 and value -2: 0x35 -
                ' 3*16 + 14*16 = 0xE5, which the getter reads back as 14 - 16 = -2.
                Case -7 To -1
                    playerData(Chest_Measurement_Offset) =
                        CByte(playerData(Chest_Measurement_Offset) - old_half1 * &H10S +
                              (&H10S + value) * &H10S)
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Same signed high-nibble encoding as Chest_Measurement, applied to the byte at
    ''' Waist_Size_Offset.
    ''' </summary>
    Public Property Waist_Size As Integer
        Get
            Dim half1 As Integer = playerData(Waist_Size_Offset) \ &H10S

            Select Case half1
                Case 0 To 7
                    Return half1
                Case 9 To 15
                    Return half1 - &H10S
            End Select
        End Get
        Set(value As Integer)
            Dim old_half1 As Integer = playerData(Waist_Size_Offset) \ &H10S

            Select Case value
                Case 0 To 7
                    playerData(Waist_Size_Offset) =
                        CByte(playerData(Waist_Size_Offset) - old_half1 * &H10S +
                              (value) * &H10S)
                Case -7 To -1
                    playerData(Waist_Size_Offset) =
                        CByte(playerData(Waist_Size_Offset) - old_half1 * &H10S +
                              (&H10S + value) * &H10S)
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Signed value in the low nibble. Mod 16 isolates bits 0..3, and the setter's place value of 1
    ''' leaves the high nibble intact.
    ''' </summary>
    Public Property Arm_Size As Integer
        Get
            Dim half2 As Integer = playerData(Arm_Size_Offset) Mod &H10S

            Select Case half2
                Case 0 To 7
                    Return half2
                Case 9 To 15
                    Return half2 - &H10S
            End Select
        End Get
        Set(value As Integer)
            Dim old_half2 As Integer = playerData(Arm_Size_Offset) Mod &H10S

            Select Case value
                Case 0 To 7
                    playerData(Arm_Size_Offset) =
                        CByte(playerData(Arm_Size_Offset) - old_half2 * &H1S + (value) * &H1S)
                ' For example, byte 0x35 set to -3 becomes 0x35 - 5 + 13 = 0x3D, which reads back
                ' as 13 - 16 = -3; the high 3 is kept.
                Case -7 To -1
                    playerData(Arm_Size_Offset) =
                        CByte(playerData(Arm_Size_Offset) - old_half2 * &H1S +
                              (&H10S + value) * &H1S)
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Signed low-nibble field, encoded exactly as in Arm_Size.
    ''' </summary>
    Public Property Thigh_Size As Integer
        Get
            Dim half2 As Integer = playerData(Thigh_Size_Offset) Mod &H10S

            Select Case half2
                Case 0 To 7
                    Return half2
                Case 9 To 15
                    Return half2 - &H10S
            End Select
        End Get
        Set(value As Integer)
            Dim old_half2 As Integer = playerData(Thigh_Size_Offset) Mod &H10S

            Select Case value
                Case 0 To 7
                    playerData(Thigh_Size_Offset) =
                        CByte(playerData(Thigh_Size_Offset) - old_half2 * &H1S + (value) * &H1S)
                Case -7 To -1
                    playerData(Thigh_Size_Offset) =
                        CByte(playerData(Thigh_Size_Offset) - old_half2 * &H1S +
                              (&H10S + value) * &H1S)
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Signed high-nibble field, encoded exactly as in Chest_Measurement.
    ''' </summary>
    Public Property Calf_Size As Integer
        Get
            Dim half1 As Integer = playerData(Calf_Size_Offset) \ &H10S

            Select Case half1
                Case 0 To 7
                    Return half1
                Case 9 To 15
                    Return half1 - &H10S
            End Select
        End Get
        Set(value As Integer)
            Dim old_half1 As Integer = playerData(Calf_Size_Offset) \ &H10S

            Select Case value
                Case 0 To 7
                    playerData(Calf_Size_Offset) =
                        CByte(playerData(Calf_Size_Offset) - old_half1 * &H10S + (value) * &H10S)
                Case -7 To -1
                    playerData(Calf_Size_Offset) =
                        CByte(playerData(Calf_Size_Offset) - old_half1 * &H10S +
                              (&H10S + value) * &H10S)
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Signed low-nibble field, encoded as in Arm_Size.
    ''' </summary>
    Public Property Leg_Lenght As Integer
        Get
            Dim half2 As Integer = playerData(Leg_Lenght_Offset) Mod &H10S

            Select Case half2
                Case 0 To 7
                    Return half2
                Case 9 To 15
                    Return half2 - &H10S
            End Select
        End Get
        Set(value As Integer)
            Dim old_half2 As Integer = playerData(Leg_Lenght_Offset) Mod &H10S

            Select Case value
                Case 0 To 7
                    playerData(Leg_Lenght_Offset) =
                        CByte(playerData(Leg_Lenght_Offset) - old_half2 * &H1S + (value) * &H1S)
                Case -7 To -1
                    playerData(Leg_Lenght_Offset) =
                        CByte(playerData(Leg_Lenght_Offset) - old_half2 * &H1S +
                              (&H10S + value) * &H1S)
            End Select
        End Set
    End Property

#End Region
#Region "Player View"

    ''' <summary>
    ''' Signed high-nibble field, encoded as in Chest_Measurement.
    ''' </summary>
    Public Property Head_Lenght As Integer
        Get
            Dim half1 As Integer = playerData(Head_Lenght_Offset) \ &H10S

            Select Case half1
                Case 0 To 7
                    Return half1
                Case 9 To 15
                    Return half1 - &H10S
            End Select
        End Get
        Set(value As Integer)
            Dim old_half1 As Integer = playerData(Head_Lenght_Offset) \ &H10S

            Select Case value
                Case 0 To 7
                    playerData(Head_Lenght_Offset) =
                        CByte(playerData(Head_Lenght_Offset) - old_half1 * &H10S +
                              (value) * &H10S)
                Case -7 To -1
                    playerData(Head_Lenght_Offset) =
                        CByte(playerData(Head_Lenght_Offset) - old_half1 * &H10S +
                              (&H10S + value) * &H10S)
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Signed high-nibble field, encoded as in Chest_Measurement.
    ''' </summary>
    Public Property Head_Width As Integer
        Get
            Dim half1 As Integer = playerData(Head_Width_Offset) \ &H10S

            Select Case half1
                Case 0 To 7
                    Return half1
                Case 9 To 15
                    Return half1 - &H10S
            End Select
        End Get
        Set(value As Integer)
            Dim old_half1 As Integer = playerData(Head_Width_Offset) \ &H10S

            Select Case value
                Case 0 To 7
                    playerData(Head_Width_Offset) =
                        CByte(playerData(Head_Width_Offset) - old_half1 * &H10S + (value) * &H10S)
                Case -7 To -1
                    playerData(Head_Width_Offset) =
                        CByte(playerData(Head_Width_Offset) - old_half1 * &H10S +
                              (&H10S + value) * &H10S)
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Signed low-nibble field, encoded as in Arm_Size.
    ''' </summary>
    Public Property Head_Depth As Integer
        Get
            Dim half2 As Integer = playerData(Head_Depth_Offset) Mod &H10S

            Select Case half2
                Case 0 To 7
                    Return half2
                Case 9 To 15
                    Return half2 - &H10S
            End Select
        End Get
        Set(value As Integer)
            Dim old_half2 As Integer = playerData(Head_Depth_Offset) Mod &H10S

            Select Case value
                Case 0 To 7
                    playerData(Head_Depth_Offset) =
                        CByte(playerData(Head_Depth_Offset) - old_half2 * &H1S + (value) * &H1S)
                Case -7 To -1
                    playerData(Head_Depth_Offset) =
                        CByte(playerData(Head_Depth_Offset) - old_half2 * &H1S +
                              (&H10S + value) * &H1S)
            End Select
        End Set
    End Property

#End Region
#Region "Face"
#Region "Face General"

    ''' <summary>
    ''' 1-based value 1..8 stored as value - 1 in the top three bits; dividing by 32 drops the lower
    ''' five bits, which belong to other data.
    ''' </summary>
    Public Property SkinColor As Integer
        Get
            Dim first5bits As Integer = playerData(Skin_Color_Offset) \ &H20S

            Return first5bits + 1
        End Get
        Set(value As Integer)
            ' There is no range check. A value of 0 makes the sum negative, and a value of 9 makes
            ' it at least 256; in both cases CByte throws OverflowException before the byte is
            ' assigned.
            Dim old_first5bits As Integer = playerData(Skin_Color_Offset) \ &H20S

            playerData(Skin_Color_Offset) =
                CByte(playerData(Skin_Color_Offset) - old_first5bits * &H20S +
                      (value - 1) * &H20S)
        End Set
    End Property

    ''' <summary>
    ''' 1-based value 1..16 stored as value - 1 in the high nibble.
    ''' </summary>
    Public Property SkinType As Integer
        Get
            Dim half1 As Integer = playerData(Skin_Type_Offset) \ &H10S

            Return half1 + 1
        End Get
        Set(value As Integer)
            Dim old_half1 As Integer = playerData(Skin_Type_Offset) \ &H10S

            ' For example, byte 0x2C set to 5 becomes 0x2C - 2*16 + 4*16 = 0x4C, which reads back
            ' as 4 + 1 = 5.
            playerData(Skin_Type_Offset) =
                CByte(playerData(Skin_Type_Offset) - old_half1 * &H10S + (value - 1) * &H10S)
        End Set
    End Property

    ''' <summary>
    ''' 1-based value 1..8 in bits 3..5. Mod 128 and then Mod 64 keep bits 0..5, and dividing by 8
    ''' drops bits 0..2.
    ''' </summary>
    Public Property Wrinkles As Integer
        Get
            Dim first7bits As Integer = playerData(Wrinkles_Offset) Mod &H80S
            Dim first6bits As Integer = first7bits Mod &H40S
            Dim first5bits As Integer = first6bits \ &H8S

            Return first5bits + 1
        End Get
        Set(value As Integer)
            Dim old_first7bits As Integer = playerData(Wrinkles_Offset) Mod &H80S
            Dim old_first6bits As Integer = old_first7bits Mod &H40S
            Dim old_first5bits As Integer = old_first6bits \ &H8S

            ' The place value 8 puts value - 1 into bits 3..5. For example, byte 0x9B (field 3)
            ' set to 6 becomes 0x9B - 24 + 40 = 0xAB, which reads back as 6. Values above 8 carry
            ' into bit 6 instead of staying in the field.
            playerData(Wrinkles_Offset) =
                CByte(playerData(Wrinkles_Offset) - old_first5bits * &H8S + (value - 1) * &H8S)
        End Set
    End Property

    ''' <summary>
    ''' Signed nibble in bits 7..10 of a 16-bit word, read in the machine's byte order, so the field
    ''' spans both bytes at Facial_Build_Offset.
    ''' </summary>
    Public Property Facial_Build As Integer
        Get
            Dim all16bits As Integer = BitConverter.ToUInt16(playerData, Facial_Build_Offset)
            ' The chain of Mod steps from 0x8000 down to 0x800 has the same effect as a single Mod
            ' &H800S and keeps bits 0..10; the following division by 0x80 then drops bits 0..6.
            Dim first15bits As Integer = all16bits Mod &H8000S
            Dim first14bits As Integer = first15bits Mod &H4000S
            Dim first13bits As Integer = first14bits Mod &H2000S
            Dim first12bits As Integer = first13bits Mod &H1000S
            Dim first11bits As Integer = first12bits Mod &H800S
            Dim half2 As Integer = first11bits \ &H80S

            ' Same signed decoding as the byte-sized fields; a stored 8 falls through and yields
            ' 0.
            Select Case half2
                Case 0 To 7
                    Return half2
                Case 9 To 15
                    Return half2 - &H10S
            End Select
        End Get
        Set(value As Integer)
            Dim all16bits As Integer = BitConverter.ToUInt16(playerData, Facial_Build_Offset)
            Dim first15bits As Integer = all16bits Mod &H8000S
            Dim first14bits As Integer = first15bits Mod &H4000S
            Dim first13bits As Integer = first14bits Mod &H2000S
            Dim first12bits As Integer = first13bits Mod &H1000S
            Dim first11bits As Integer = first12bits Mod &H800S
            Dim old_half2 As Integer = first11bits \ &H80S

            ' The word is read again unchanged, so new16bits starts from the full 16 bits,
            ' including those outside the field.
            all16bits = BitConverter.ToUInt16(playerData, Facial_Build_Offset)
            Dim new16bits As Integer

            Select Case value
                Case 0 To 7
                    ' For example, word 0x0123 (field 2) set to -3 becomes 0x0123 - 2*0x80 +
                    ' 13*0x80 = 0x06A3, which reads back as 13 - 16 = -3.
                    new16bits = all16bits - old_half2 * &H80S + (value) * &H80S
                    ' GetBytes on an Integer returns four bytes, and only the first two are copied
                    ' back to the word's offset; on a little-endian machine these are the low 16
                    ' bits that hold the result.
                    Buffer.BlockCopy(BitConverter.GetBytes(new16bits), 0, playerData,
                                     Facial_Build_Offset, 2)
                Case -7 To -1
                    new16bits = all16bits - old_half2 * &H80S + (&H10S + value) * &H80S
                    Buffer.BlockCopy(BitConverter.GetBytes(new16bits), 0, playerData,
                                     Facial_Build_Offset, 2)
            End Select
        End Set
    End Property

#End Region
#Region "Jaw"

    ''' <summary>
    ''' Signed high nibble with its sign inverted compared with Chest_Measurement: stored 0..7 read
    ''' as 0..-7, and 9..15 read as 7..1.
    ''' </summary>
    Public Property Jaw_Width_Height As Integer
        Get
            Dim half1 As Integer = playerData(Jaw_Width_Height_Offset) \ &H10S

            Select Case half1
                Case 0 To 7
                    Return -half1
                Case 9 To 15
                    ' For example, stored 13 reads as 16 - 13 = 3, and stored 5 reads as -5
                    ' through the branch above; a stored 8 yields 0.
                    Return &H10S - half1
            End Select
        End Get
        Set(value As Integer)
            Dim old_half1 As Integer = playerData(Jaw_Width_Height_Offset) \ &H10S

            ' The setter mirrors the getter: -7..0 stores -value, 1..7 stores 16 - value, and
            ' anything else leaves the byte unchanged. Value 3 stores 13, and value -5 stores 5.
            Select Case value
                Case -7 To 0
                    playerData(Jaw_Width_Height_Offset) =
                        CByte(playerData(Jaw_Width_Height_Offset) - old_half1 * &H10S +
                              (-value) * &H10S)
                Case 1 To 7
                    playerData(Jaw_Width_Height_Offset) =
                        CByte(playerData(Jaw_Width_Height_Offset) - old_half1 * &H10S +
                              (&H10S - value) * &H10S)
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Ordinary signed high-nibble field, encoded as in Chest_Measurement, not inverted like
    ''' Jaw_Width_Height.
    ''' </summary>
    Public Property Jaw_Width_Width As Integer
        Get
            Dim half1 As Integer = playerData(Jaw_Width_Width_Offset) \ &H10S

            Select Case half1
                Case 0 To 7
                    Return half1
                Case 9 To 15
                    Return half1 - &H10S
            End Select
        End Get
        Set(value As Integer)
            Dim old_half1 As Integer = playerData(Jaw_Width_Width_Offset) \ &H10S

            Select Case value
                Case 0 To 7
                    playerData(Jaw_Width_Width_Offset) =
                        CByte(playerData(Jaw_Width_Width_Offset) - old_half1 * &H10S +
                              (value) * &H10S)
                Case -7 To -1
                    playerData(Jaw_Width_Width_Offset) =
                        CByte(playerData(Jaw_Width_Width_Offset) - old_half1 * &H10S +
                              (&H10S + value) * &H10S)
            End Select
        End Set
    End Property

#End Region
#Region "Cheeks"

    ''' <summary>
    ''' Signed nibble in bits 6..9 of a 16-bit word: the Mod steps down to 0x400 keep bits 0..9, and
    ''' dividing by 0x40 drops bits 0..5.
    ''' </summary>
    Public Property Cheekbone_Size As Integer
        Get
            Dim all16bits As Integer = BitConverter.ToUInt16(playerData, Cheekbone_Size_Offset)
            Dim first15bits As Integer = all16bits Mod &H8000S
            Dim first14bits As Integer = first15bits Mod &H4000S
            Dim first13bits As Integer = first14bits Mod &H2000S
            Dim first12bits As Integer = first13bits Mod &H1000S
            Dim first11bits As Integer = first12bits Mod &H800S
            Dim first10bits As Integer = first11bits Mod &H400S
            Dim half2 As Integer = first10bits \ &H40S

            Select Case half2
                Case 0 To 7
                    Return half2
                Case 9 To 15
                    Return half2 - &H10S
            End Select
        End Get
        Set(value As Integer)
            Dim all16bits As Integer = BitConverter.ToUInt16(playerData, Cheekbone_Size_Offset)
            Dim first15bits As Integer = all16bits Mod &H8000S
            Dim first14bits As Integer = first15bits Mod &H4000S
            Dim first13bits As Integer = first14bits Mod &H2000S
            Dim first12bits As Integer = first13bits Mod &H1000S
            Dim first11bits As Integer = first12bits Mod &H800S
            Dim first10bits As Integer = first11bits Mod &H400S
            Dim old_half2 As Integer = first10bits \ &H40S

            all16bits = BitConverter.ToUInt16(playerData, Cheekbone_Size_Offset)
            Dim new16bits As Integer

            Select Case value
                Case 0 To 7
                    ' For example, word 0x0123 (field 4) set to -1 becomes 0x0123 - 4*0x40 +
                    ' 15*0x40 = 0x03E3, which reads back as 15 - 16 = -1.
                    new16bits = all16bits - old_half2 * &H40S + (value) * &H40S
                    Buffer.BlockCopy(BitConverter.GetBytes(new16bits), 0, playerData,
                                     Cheekbone_Size_Offset, 2)
                Case -7 To -1
                    new16bits = all16bits - old_half2 * &H40S + (&H10S + value) * &H40S
                    Buffer.BlockCopy(BitConverter.GetBytes(new16bits), 0, playerData,
                                     Cheekbone_Size_Offset, 2)
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Signed high-nibble field, encoded as in Chest_Measurement.
    ''' </summary>
    Public Property Cheek_Size As Integer
        Get
            Dim half1 As Integer = playerData(Cheek_Size_Offset) \ &H10S

            Select Case half1
                Case 0 To 7
                    Return half1
                Case 9 To 15
                    Return half1 - &H10S
            End Select
        End Get
        Set(value As Integer)
            Dim old_half1 As Integer = playerData(Cheek_Size_Offset) \ &H10S

            Select Case value
                Case 0 To 7
                    playerData(Cheek_Size_Offset) =
                        CByte(playerData(Cheek_Size_Offset) - old_half1 * &H10S + (value) * &H10S)
                Case -7 To -1
                    playerData(Cheek_Size_Offset) =
                        CByte(playerData(Cheek_Size_Offset) - old_half1 * &H10S +
                              (&H10S + value) * &H10S)
            End Select
        End Set
    End Property

#End Region
#Region "Face Shape"

    ''' <summary>
    ''' Signed nibble in bits 2..5. Mod 128 and then Mod 64 drop bits 6..7, and dividing by 4 drops
    ''' bits 0..1.
    ''' </summary>
    Public Property Face_Size As Integer
        Get
            Dim first7bits As Integer = playerData(Face_Size_Offset) Mod &H80S
            Dim first6bits As Integer = first7bits Mod &H40S
            Dim first4bits As Integer = first6bits \ &H4S

            Select Case first4bits
                Case 0 To 7
                    Return first4bits
                Case 9 To 15
                    Return first4bits - &H10S
            End Select
        End Get
        Set(value As Integer)
            Dim all8bits As Integer = playerData(Face_Size_Offset)
            Dim first7bits As Integer = all8bits Mod &H80S
            Dim first6bits As Integer = first7bits Mod &H40S
            Dim old_first4bits As Integer = first6bits \ &H4S

            Select Case value
                Case 0 To 7
                    playerData(Face_Size_Offset) =
                        CByte(playerData(Face_Size_Offset) - old_first4bits * &H4S +
                              (value) * &H4S)
                ' For example, byte 0xC6 (field 1) set to -4 becomes 0xC6 - 4 + 12*4 = 0xF2, which
                ' reads back as 12 - 16 = -4 with bits 0..1 and 6..7 unchanged.
                Case -7 To -1
                    playerData(Face_Size_Offset) =
                        CByte(playerData(Face_Size_Offset) - old_first4bits * &H4S +
                              (&H10S + value) * &H4S)
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Signed low-nibble field, encoded as in Arm_Size.
    ''' </summary>
    Public Property Face_Position As Integer
        Get
            Dim half2 As Integer = playerData(Face_Position_Offset) Mod &H10S

            Select Case half2
                Case 0 To 7
                    Return half2
                Case 9 To 15
                    Return half2 - &H10S
            End Select
        End Get
        Set(value As Integer)
            Dim old_half2 As Integer = playerData(Face_Position_Offset) Mod &H10S

            Select Case value
                Case 0 To 7
                    playerData(Face_Position_Offset) =
                        CByte(playerData(Face_Position_Offset) - old_half2 * &H1S + (value) * &H1S)
                Case -7 To -1
                    playerData(Face_Position_Offset) =
                        CByte(playerData(Face_Position_Offset) - old_half2 * &H1S +
                              (&H10S + value) * &H1S)
            End Select
        End Set
    End Property

#End Region
#Region "Forehead"

    ''' <summary>
    ''' 1-based value 1..8 in the top three bits, with the same layout and overflow behaviour as
    ''' SkinColor.
    ''' </summary>
    Public Property Forehead As Integer
        Get
            Dim first5bits As Integer = playerData(Forehead_Offset) \ &H20S

            Return first5bits + 1
        End Get
        Set(value As Integer)
            Dim old_first5bits As Integer = playerData(Forehead_Offset) \ &H20S

            playerData(Forehead_Offset) =
                CByte(playerData(Forehead_Offset) - old_first5bits * &H20S + (value - 1) * &H20S)
        End Set
    End Property

#End Region
#End Region
#Region "Eyebrow"
#Region "Outfield"

    ''' <summary>
    ''' 1-based value read from a 16-bit word. It is not a plain bit range but one digit of a
    ''' mixed-radix number inside the word's low 11 bits.
    ''' </summary>
    Public Property Eyebrow_Shape As Integer
        Get
            Dim all16bits As Integer = BitConverter.ToUInt16(
                playerData, Brows_Eyebrow_Shape_Offset)
            Dim first15bits As Integer = all16bits Mod &H8000S
            Dim first14bits As Integer = first15bits Mod &H4000S
            Dim first13bits As Integer = first14bits Mod &H2000S
            Dim first12bits As Integer = first13bits Mod &H1000S
            Dim first11bits As Integer = first12bits Mod &H800S
            ' The divisors nest: 0x2A0 (672) = 14 * 0x30 and 0x30 = 3 * 0x10, so (low11 Mod 672) \
            ' 48 is a digit 0..13, returned as 1..14.
            Dim first10bits As Integer = first11bits Mod &H2A0S
            Dim first9bits As Integer = first10bits \ &H30S

            ' For example, low 11 bits 947 give 947 Mod 672 = 275 and 275 \ 48 = 5, so the
            ' property returns 6.
            Return first9bits + 1
        End Get
        Set(value As Integer)
            Dim all16bits As Integer = BitConverter.ToUInt16(
                playerData, Brows_Eyebrow_Shape_Offset)
            Dim first15bits As Integer = all16bits Mod &H8000S
            Dim first14bits As Integer = first15bits Mod &H4000S
            Dim first13bits As Integer = first14bits Mod &H2000S
            Dim first12bits As Integer = first13bits Mod &H1000S
            Dim first11bits As Integer = first12bits Mod &H800S
            Dim first10bits As Integer = first11bits Mod &H2A0S
            Dim old_first9bits As Integer = first10bits \ &H30S

            all16bits = BitConverter.ToUInt16(playerData, Brows_Eyebrow_Shape_Offset)
            Dim new16bits As Integer

            ' Only the 0x30 digit is replaced. Starting from 947 and setting 2 gives 947 - 5*48 +
            ' 1*48 = 755, which reads back as (755 Mod 672) \ 48 + 1 = 2. A value outside 1..14
            ' carries into the 0x2A0 digit that Eyebrow_Type reads with the same divisor.
            new16bits = all16bits - old_first9bits * &H30S + (value - 1) * &H30S
            Buffer.BlockCopy(BitConverter.GetBytes(new16bits), 0, playerData,
                             Brows_Eyebrow_Shape_Offset, 2)
        End Set
    End Property

    ''' <summary>
    ''' 1-based value 1..3 in the digit below the 0x30 digit: (low11 Mod 672 Mod 48) \ 16 gives
    ''' 0..2, because 48 = 3 * 16.
    ''' </summary>
    Public Property Eyebrow_Thickness As Integer
        Get
            Dim all16bits As Integer = BitConverter.ToUInt16(
                playerData, Brows_Eyebrow_Thickness_Offset)
            Dim first15bits As Integer = all16bits Mod &H8000S
            Dim first14bits As Integer = first15bits Mod &H4000S
            Dim first13bits As Integer = first14bits Mod &H2000S
            Dim first12bits As Integer = first13bits Mod &H1000S
            Dim first11bits As Integer = first12bits Mod &H800S
            Dim first10bits As Integer = first11bits Mod &H2A0S
            Dim first6bits As Integer = first10bits Mod &H30S
            Dim first2bits As Integer = first6bits \ &H10S

            ' For example, low 11 bits 947 give 947 Mod 672 = 275, 275 Mod 48 = 35 and 35 \ 16 =
            ' 2, so the property returns 3.
            Return first2bits + 1
        End Get
        Set(value As Integer)
            Dim all16bits As Integer = BitConverter.ToUInt16(
                playerData, Brows_Eyebrow_Thickness_Offset)
            Dim first15bits As Integer = all16bits Mod &H8000S
            Dim first14bits As Integer = first15bits Mod &H4000S
            Dim first13bits As Integer = first14bits Mod &H2000S
            Dim first12bits As Integer = first13bits Mod &H1000S
            Dim first11bits As Integer = first12bits Mod &H800S
            Dim first10bits As Integer = first11bits Mod &H2A0S
            Dim first6bits As Integer = first10bits Mod &H30S
            Dim old_first2bits As Integer = first6bits \ &H10S

            all16bits = BitConverter.ToUInt16(playerData, Brows_Eyebrow_Thickness_Offset)
            Dim new16bits As Integer

            ' Replaces only the 0x10 digit. Starting from 947 and setting 1 gives 947 - 2*16 + 0 =
            ' 915. Values above 3 carry into the Eyebrow_Shape digit.
            new16bits = all16bits - old_first2bits * &H10S + (value - 1) * &H10S
            Buffer.BlockCopy(BitConverter.GetBytes(new16bits), 0, playerData,
                             Brows_Eyebrow_Thickness_Offset, 2)
        End Set
    End Property

    ''' <summary>
    ''' 1-based value in the top digit of the low 11 bits: dividing by 0x2A0 gives 0..3, because
    ''' 2047 \ 672 = 3, and the property returns 1..4.
    ''' </summary>
    Public Property Eyebrow_Type As Integer
        Get
            Dim all16bits As Integer = BitConverter.ToUInt16(
                playerData, Brows_Eyebrow_Type_Offset)
            Dim first15bits As Integer = all16bits Mod &H8000S
            Dim first14bits As Integer = first15bits Mod &H4000S
            Dim first13bits As Integer = first14bits Mod &H2000S
            Dim first12bits As Integer = first13bits Mod &H1000S
            Dim first11bits As Integer = first12bits Mod &H800S
            Dim first5bits As Integer = first11bits \ &H2A0S

            Return first5bits + 1
        End Get
        Set(value As Integer)
            Dim all16bits As Integer = BitConverter.ToUInt16(
                playerData, Brows_Eyebrow_Type_Offset)
            Dim first15bits As Integer = all16bits Mod &H8000S
            Dim first14bits As Integer = first15bits Mod &H4000S
            Dim first13bits As Integer = first14bits Mod &H2000S
            Dim first12bits As Integer = first13bits Mod &H1000S
            Dim first11bits As Integer = first12bits Mod &H800S
            Dim old_first5bits As Integer = first11bits \ &H2A0S

            all16bits = BitConverter.ToUInt16(playerData, Brows_Eyebrow_Type_Offset)
            Dim new16bits As Integer

            ' For example, 947 (digit 1, read as 2) set to 4 becomes 947 - 672 + 2016 = 2291. From
            ' 5 upward the digit no longer fits in the low 11 bits and spills into bit 11 and
            ' above.
            new16bits = all16bits - old_first5bits * &H2A0S + (value - 1) * &H2A0S
            Buffer.BlockCopy(BitConverter.GetBytes(new16bits), 0, playerData,
                             Brows_Eyebrow_Type_Offset, 2)
        End Set
    End Property

#End Region
#Region "Infield"

    ''' <summary>
    ''' Signed low-nibble field, encoded as in Arm_Size.
    ''' </summary>
    Public Property Brows_Angle As Integer
        Get
            Dim half2 As Integer = playerData(Brows_Angle_Offset) Mod &H10S

            Select Case half2
                Case 0 To 7
                    Return half2
                Case 9 To 15
                    Return half2 - &H10S
            End Select
        End Get
        Set(value As Integer)
            Dim old_half2 As Integer = playerData(Brows_Angle_Offset) Mod &H10S

            Select Case value
                Case 0 To 7
                    playerData(Brows_Angle_Offset) =
                        CByte(playerData(Brows_Angle_Offset) - old_half2 * &H1S + (value) * &H1S)
                Case -7 To -1
                    playerData(Brows_Angle_Offset) =
                        CByte(playerData(Brows_Angle_Offset) - old_half2 * &H1S +
                              (&H10S + value) * &H1S)
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Signed nibble in bits 7..10 of a 16-bit word, read and written the same way as Facial_Build.
    ''' </summary>
    Public Property Brows_Height As Integer
        Get
            Dim all16bits As Integer = BitConverter.ToUInt16(playerData, Brows_Height_Offset)
            Dim first15bits As Integer = all16bits Mod &H8000S
            Dim first14bits As Integer = first15bits Mod &H4000S
            Dim first13bits As Integer = first14bits Mod &H2000S
            Dim first12bits As Integer = first13bits Mod &H1000S
            Dim first11bits As Integer = first12bits Mod &H800S
            Dim half2 As Integer = first11bits \ &H80S

            Select Case half2
                Case 0 To 7
                    Return half2
                Case 9 To 15
                    Return half2 - &H10S
            End Select
        End Get
        Set(value As Integer)
            Dim all16bits As Integer = BitConverter.ToUInt16(playerData, Brows_Height_Offset)
            Dim first15bits As Integer = all16bits Mod &H8000S
            Dim first14bits As Integer = first15bits Mod &H4000S
            Dim first13bits As Integer = first14bits Mod &H2000S
            Dim first12bits As Integer = first13bits Mod &H1000S
            Dim first11bits As Integer = first12bits Mod &H800S
            Dim old_half2 As Integer = first11bits \ &H80S

            all16bits = BitConverter.ToUInt16(playerData, Brows_Height_Offset)
            Dim new16bits As Integer

            Select Case value
                Case 0 To 7
                    new16bits = all16bits - old_half2 * &H80S + (value) * &H80S
                    Buffer.BlockCopy(BitConverter.GetBytes(new16bits), 0, playerData,
                                     Brows_Height_Offset, 2)
                Case -7 To -1
                    new16bits = all16bits - old_half2 * &H80S + (&H10S + value) * &H80S
                    Buffer.BlockCopy(BitConverter.GetBytes(new16bits), 0, playerData,
                                     Brows_Height_Offset, 2)
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Inverted signed high nibble, with the same mapping as Jaw_Width_Height: stored 13 reads as
    ''' 3, and stored 5 reads as -5.
    ''' </summary>
    Public Property Eyebrow_Spacing As Integer
        Get
            Dim half1 As Integer = playerData(Brows_Eyebrow_Spacing_Offset) \ &H10S

            Select Case half1
                Case 0 To 7
                    Return -half1
                Case 9 To 15
                    Return &H10S - half1
            End Select
        End Get
        Set(value As Integer)
            Dim old_half1 As Integer = playerData(Brows_Eyebrow_Spacing_Offset) \ &H10S

            Select Case value
                Case -7 To 0
                    playerData(Brows_Eyebrow_Spacing_Offset) =
                        CByte(playerData(Brows_Eyebrow_Spacing_Offset) - old_half1 * &H10S +
                              (-value) * &H10S)
                Case 1 To 7
                    playerData(Brows_Eyebrow_Spacing_Offset) =
                        CByte(playerData(Brows_Eyebrow_Spacing_Offset) - old_half1 * &H10S +
                              (&H10S - value) * &H10S)
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Signed nibble in bits 3..6: Mod 128 drops bit 7, and dividing by 8 drops bits 0..2.
    ''' </summary>
    Public Property Brow_Lenght As Integer
        Get
            Dim first7bits As Integer = playerData(Brows_Brow_Lenght_Offset) Mod &H80S
            Dim first5bits As Integer = first7bits \ &H8S

            Select Case first5bits
                Case 0 To 7
                    Return first5bits
                Case 9 To 15
                    Return first5bits - &H10S
            End Select
        End Get
        Set(value As Integer)
            Dim first7bits As Integer = playerData(Brows_Brow_Lenght_Offset) Mod &H80S
            Dim old_first5bits As Integer = first7bits \ &H8S

            Select Case value
                Case 0 To 7
                    playerData(Brows_Brow_Lenght_Offset) =
                        CByte(playerData(Brows_Brow_Lenght_Offset) - old_first5bits * &H8S +
                              (value) * &H8S)
                ' For example, byte 0x85 (field 0) set to -1 becomes 0x85 + 15*8 = 0xFD, which
                ' reads back as 15 - 16 = -1 with bit 7 still set.
                Case -7 To -1
                    playerData(Brows_Brow_Lenght_Offset) =
                        CByte(playerData(Brows_Brow_Lenght_Offset) - old_first5bits * &H8S +
                              (&H10S + value) * &H8S)
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Signed nibble in bits 3..6, with the same layout as Brow_Lenght.
    ''' </summary>
    Public Property Brows_Depth_Forehead As Integer
        Get
            Dim first7bits As Integer = playerData(Brows_Depth_Forehead_Offset) Mod &H80S
            Dim first5bits As Integer = first7bits \ &H8S

            Select Case first5bits
                Case 0 To 7
                    Return first5bits
                Case 9 To 15
                    Return first5bits - &H10S
            End Select
        End Get
        Set(value As Integer)
            Dim first7bits As Integer = playerData(Brows_Depth_Forehead_Offset) Mod &H80S
            Dim old_first5bits As Integer = first7bits \ &H8S

            Select Case value
                Case 0 To 7
                    playerData(Brows_Depth_Forehead_Offset) =
                        CByte(playerData(Brows_Depth_Forehead_Offset) - old_first5bits * &H8S +
                              (value) * &H8S)
                Case -7 To -1
                    playerData(Brows_Depth_Forehead_Offset) =
                        CByte(playerData(Brows_Depth_Forehead_Offset) - old_first5bits * &H8S +
                              (&H10S + value) * &H8S)
            End Select
        End Set
    End Property

#End Region
#End Region
#Region "Eyebrow Color"

    ''' <summary>
    ''' 1-based value 1..4 in bits 3..4: the Mod steps down to 32 keep bits 0..4, and dividing by 8
    ''' drops bits 0..2.
    ''' </summary>
    Public Property Brows_Darkness As Integer
        Get
            Dim first7bits As Integer = playerData(Brows_Darkness_Offset) Mod &H80S
            Dim first6bits As Integer = first7bits Mod &H40S
            Dim first5bits As Integer = first6bits Mod &H20S
            Dim first2bits As Integer = first5bits \ &H8S

            Return first2bits + 1
        End Get
        Set(value As Integer)
            Dim first7bits As Integer = playerData(Brows_Darkness_Offset) Mod &H80S
            Dim first6bits As Integer = first7bits Mod &H40S
            Dim first5bits As Integer = first6bits Mod &H20S
            Dim old_first2bits As Integer = first5bits \ &H8S

            ' For example, byte 0x5A (field 3, read as 4) set to 2 becomes 0x5A - 24 + 8 = 0x4A.
            ' Values above 4 carry into bit 5 and above.
            playerData(Brows_Darkness_Offset) =
                CByte(playerData(Brows_Darkness_Offset) - old_first2bits * &H8S +
                      (value - 1) * &H8S)
        End Set
    End Property

    ''' <summary>
    ''' Color component 0..63 stored as is, not shifted by one, in the low six bits of its byte.
    ''' </summary>
    Public Property Eyebrow_Color1_R As Integer
        Get
            Dim first6bits As Integer = playerData(Eyebrow_Color1_R_Offset) Mod &H40S

            Return first6bits
        End Get
        Set(value As Integer)
            Dim first6bits As Integer = playerData(Eyebrow_Color1_R_Offset) Mod &H40S

            ' Subtracting the old low six bits and adding the new value keeps bits 6..7. A value
            ' above 63 carries into those bits, and one that pushes the sum past 255 makes CByte
            ' throw.
            playerData(Eyebrow_Color1_R_Offset) = CByte(
                playerData(Eyebrow_Color1_R_Offset) - first6bits + (value))
        End Set
    End Property

    ''' <summary>
    ''' Color component 0..63 in bits 6..11 of a 16-bit word: Mod 0x1000 keeps bits 0..11, and
    ''' dividing by 0x40 drops bits 0..5.
    ''' </summary>
    Public Property Eyebrow_Color2_G As Integer
        Get
            Dim all16bits As Integer = BitConverter.ToUInt16(playerData, Eyebrow_Color2_G_Offset)
            Dim first15bits As Integer = all16bits Mod &H8000S
            Dim first14bits As Integer = first15bits Mod &H4000S
            Dim first13bits As Integer = first14bits Mod &H2000S
            Dim first12bits As Integer = first13bits Mod &H1000S
            Dim first6bits As Integer = first12bits \ &H40S

            Return first6bits
        End Get
        Set(value As Integer)
            Dim all16bits As Integer = BitConverter.ToUInt16(playerData, Eyebrow_Color2_G_Offset)
            Dim first15bits As Integer = all16bits Mod &H8000S
            Dim first14bits As Integer = first15bits Mod &H4000S
            Dim first13bits As Integer = first14bits Mod &H2000S
            Dim first12bits As Integer = first13bits Mod &H1000S
            Dim old_first6bits As Integer = first12bits \ &H40S

            all16bits = BitConverter.ToUInt16(playerData, Eyebrow_Color2_G_Offset)
            Dim new16bits As Integer

            ' The place value 0x40 puts the component in bits 6..11. For example, word 0x0ABC
            ' (field 42) set to 0 becomes 0x0ABC - 42*0x40 = 0x003C.
            new16bits = all16bits - old_first6bits * &H40S + (value) * &H40S
            Buffer.BlockCopy(BitConverter.GetBytes(new16bits), 0, playerData,
                             Eyebrow_Color2_G_Offset, 2)
        End Set
    End Property

    ''' <summary>
    ''' Color component 0..63 in the top six bits of its byte; dividing by 4 drops the two low bits,
    ''' which the setter preserves.
    ''' </summary>
    Public Property Eyebrow_Color3_B As Integer
        Get
            Dim first6bits As Integer = playerData(Eyebrow_Color3_B_Offset) \ &H4S

            Return first6bits
        End Get
        Set(value As Integer)
            Dim old_first6bits As Integer = playerData(Eyebrow_Color3_B_Offset) \ &H4S

            ' For example, byte 0x7B (field 30) set to 63 becomes 0x7B - 120 + 252 = 0xFF. Value
            ' 64 would pass 255, and CByte would throw.
            playerData(Eyebrow_Color3_B_Offset) =
                CByte(playerData(Eyebrow_Color3_B_Offset) - old_first6bits * &H4S + (value) * &H4S)
        End Set
    End Property

#End Region
#Region "Eye Look"

    ''' <summary>
    ''' 1-based value 1..16 stored as value - 1 in the low nibble.
    ''' </summary>
    Public Property Eyes As Integer
        Get
            Dim half2 As Integer = playerData(Eyes_Eyes_Offset) Mod &H10S

            Return half2 + 1
        End Get
        Set(value As Integer)
            Dim old_half2 As Integer = playerData(Eyes_Eyes_Offset) Mod &H10S

            ' For example, byte 0x30 set to 16 becomes 0x30 - 0 + 15 = 0x3F, and the high nibble 3
            ' is unchanged.
            playerData(Eyes_Eyes_Offset) =
                CByte(playerData(Eyes_Eyes_Offset) - old_half2 * &H1S + (value - 1) * &H1S)
        End Set
    End Property

#End Region
#End Region

End Class
