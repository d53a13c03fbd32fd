' Edits one player's record in place as a raw byte array, reading and writing packed fields
' through property getters and setters. Each class receives the array in its constructor and keeps
' that same array reference, so classes built on one array see each other's edits at once and the
' caller sees them too. Single-bit flags are isolated by cascades of Mod and integer division.
' Multi-bit values are replaced by subtracting the current field value times its weight and adding
' the new one. Most setters read the current bits before writing, so the order of property calls
' does not matter, and no setter checks its input range.
Namespace Player2014

    ''' <summary>
    ''' Exposes twenty Boolean flags stored as individual bits across three consecutive bytes of the
    ''' record. Each flag has its own offset field, and the bit it uses is fixed by the arithmetic
    ''' in its property.
    ''' </summary>
    Public NotInheritable Class SkillsPlayingStylesClass
        Inherits Main

        Private playerData() As Byte = {}
        ''' <summary>
        ''' Byte 43 packs eight flags, one per bit. Scissors_Feint uses bit 0 (weight 1) and each
        ''' following field moves up one bit, ending with Acrobatic_Finishing on bit 7 (weight 128).
        ''' </summary>
        Private Scissors_Feint_Offset As Integer = 43
        Private Flip_Flap_Offset As Integer = 43
        Private Marseille_Turn_Offset As Integer = 43
        Private Sombrero_Offset As Integer = 43
        Private Precise_Touch_Offset As Integer = 43
        Private Long_Range_Drive_Offset As Integer = 43
        Private Knuckle_Shot_Offset As Integer = 43
        Private Acrobatic_Finishing_Offset As Integer = 43
        ''' <summary>
        ''' Byte 44 repeats the same layout for eight more flags. First_Time_Shot is bit 0 and
        ''' GK_Long_Throw is bit 7.
        ''' </summary>
        Private First_Time_Shot_Offset As Integer = 44
        Private One_Touch_Pass_Offset As Integer = 44
        Private Weighted_Pass_Offset As Integer = 44
        Private Pinpoint_Crossing_Offset As Integer = 44
        Private Outside_Curler_Offset As Integer = 44
        Private Low_Punt_Trajectory_Offset As Integer = 44
        Private Long_Throw_Offset As Integer = 44
        Private GK_Long_Throw_Offset As Integer = 44
        ''' <summary>
        ''' Byte 45 carries four flags on bits 0 to 3, weights 1, 2, 4 and 8. This class never reads
        ''' or writes bits 4 to 7 of that byte.
        ''' </summary>
        Private Man_Marking_Offset As Integer = 45
        Private Track_Back_Offset As Integer = 45
        Private Captaincy_Offset As Integer = 45
        Private Super_Sub_Offset As Integer = 45

        ''' <summary>
        ''' The array is stored by reference, not copied, so every setter below writes straight into
        ''' the caller's buffer. The EditingMode argument is accepted but not used here, and the
        ''' array must be at least 46 bytes long or the properties throw IndexOutOfRangeException.
        ''' </summary>
        Sub New(p() As Byte, EditingMode As String)

            playerData = p

        End Sub

#Region "Skills"
        Public Property Scissors_Feint As Boolean
            Get
                ' Successive Mod 128, 64, ..., 2 strip every higher bit in turn, so the last value
                ' holds only bit 0. For example, byte 0xA5 (165) reduces to 37, 37, 5, 5, 5, 1, 1,
                ' giving True.
                Dim t1 As Integer = playerData(Scissors_Feint_Offset) Mod 128
                Dim t2 As Integer = t1 Mod 64
                Dim t3 As Integer = t2 Mod 32
                Dim t4 As Integer = t3 Mod 16
                Dim t5 As Integer = t4 Mod 8
                Dim t6 As Integer = t5 Mod 4
                Dim t7 As Integer = t6 Mod 2

                If t7 > 0 Then Return True

                Return False
            End Get

            Set(ByVal value As Boolean)

                Dim t1 As Integer = playerData(Scissors_Feint_Offset) Mod 128
                Dim t2 As Integer = t1 Mod 64
                Dim t3 As Integer = t2 Mod 32
                Dim t4 As Integer = t3 Mod 16
                Dim t5 As Integer = t4 Mod 8
                Dim t6 As Integer = t5 Mod 4
                Dim t7 As Integer = t6 Mod 2

                ' The value 1 is added only when bit 0 is clear and subtracted only when it is
                ' set. Because of this, no carry or borrow can reach other bits, and setting the
                ' same value twice changes nothing.
                If value = True And t7 < 1 Then playerData(Scissors_Feint_Offset) += 1
                If value = False And t7 > 0 Then playerData(Scissors_Feint_Offset) -= 1
            End Set
        End Property

        Public Property Flip_Flap As Boolean
            Get
                ' This follows the same cascade as Scissors_Feint, but the final step is \ 2
                ' rather than Mod 2, which picks out bit 1. For example, byte 0x06 (6) reduces to
                ' 6 Mod 4 = 2, and 2 \ 2 = 1, so the result is True.
                Dim t1 As Integer = playerData(Flip_Flap_Offset) Mod 128
                Dim t2 As Integer = t1 Mod 64
                Dim t3 As Integer = t2 Mod 32
                Dim t4 As Integer = t3 Mod 16
                Dim t5 As Integer = t4 Mod 8
                Dim t6 As Integer = t5 Mod 4
                Dim t7 As Integer = t6 \ 2

                If t7 > 0 Then Return True

                Return False
            End Get

            Set(ByVal value As Boolean)

                Dim t1 As Integer = playerData(Flip_Flap_Offset) Mod 128
                Dim t2 As Integer = t1 Mod 64
                Dim t3 As Integer = t2 Mod 32
                Dim t4 As Integer = t3 Mod 16
                Dim t5 As Integer = t4 Mod 8
                Dim t6 As Integer = t5 Mod 4
                Dim t7 As Integer = t6 \ 2

                ' Weight 2 matches bit 1, and the test on the current bit keeps the add or
                ' subtract from disturbing bit 0 or bit 2.
                If value = True And t7 < 1 Then playerData(Flip_Flap_Offset) += 2
                If value = False And t7 > 0 Then playerData(Flip_Flap_Offset) -= 2
            End Set
        End Property

        Public Property Marseille_Turn As Boolean
            Get
                Dim t1 As Integer = playerData(Marseille_Turn_Offset) Mod 128
                Dim t2 As Integer = t1 Mod 64
                Dim t3 As Integer = t2 Mod 32
                Dim t4 As Integer = t3 Mod 16
                Dim t5 As Integer = t4 Mod 8
                ' Mod 8 keeps bits 0 to 2, and \ 4 then drops bits 0 and 1, leaving bit 2 as 0 or
                ' 1. For example, 0x0C (12) gives 12 Mod 8 = 4, and 4 \ 4 = 1.
                Dim t6 As Integer = t5 \ 4

                If t6 > 0 Then Return True

                Return False
            End Get

            Set(ByVal value As Boolean)

                Dim t1 As Integer = playerData(Marseille_Turn_Offset) Mod 128
                Dim t2 As Integer = t1 Mod 64
                Dim t3 As Integer = t2 Mod 32
                Dim t4 As Integer = t3 Mod 16
                Dim t5 As Integer = t4 Mod 8
                Dim t6 As Integer = t5 \ 4

                If value = True And t6 < 1 Then playerData(Marseille_Turn_Offset) += 4
                If value = False And t6 > 0 Then playerData(Marseille_Turn_Offset) -= 4
            End Set
        End Property

        Public Property Sombrero As Boolean
            Get
                Dim t1 As Integer = playerData(Sombrero_Offset) Mod 128
                Dim t2 As Integer = t1 Mod 64
                Dim t3 As Integer = t2 Mod 32
                Dim t4 As Integer = t3 Mod 16
                ' After Mod 16 only bits 0 to 3 remain, and \ 8 isolates bit 3. For example, 0x0C
                ' gives 12 \ 8 = 1, so Sombrero reads True while Marseille_Turn on the same byte
                ' also reads True.
                Dim t5 As Integer = t4 \ 8

                If t5 > 0 Then Return True

                Return False
            End Get

            Set(ByVal value As Boolean)

                Dim t1 As Integer = playerData(Sombrero_Offset) Mod 128
                Dim t2 As Integer = t1 Mod 64
                Dim t3 As Integer = t2 Mod 32
                Dim t4 As Integer = t3 Mod 16
                Dim t5 As Integer = t4 \ 8

                If value = True And t5 < 1 Then playerData(Sombrero_Offset) += 8
                If value = False And t5 > 0 Then playerData(Sombrero_Offset) -= 8
            End Set
        End Property

        Public Property Precise_Touch As Boolean
            Get
                Dim t1 As Integer = playerData(Precise_Touch_Offset) Mod 128
                Dim t2 As Integer = t1 Mod 64
                Dim t3 As Integer = t2 Mod 32
                ' Mod 32 leaves bits 0 to 4, and \ 16 takes bit 4. For example, 0x30 (48) gives 48
                ' Mod 32 = 16, then 1. Bit 5 is already removed by the Mod 32 step.
                Dim t4 As Integer = t3 \ 16

                If t4 > 0 Then Return True

                Return False
            End Get

            Set(ByVal value As Boolean)

                Dim t1 As Integer = playerData(Precise_Touch_Offset) Mod 128
                Dim t2 As Integer = t1 Mod 64
                Dim t3 As Integer = t2 Mod 32
                Dim t4 As Integer = t3 \ 16

                If value = True And t4 < 1 Then playerData(Precise_Touch_Offset) += 16
                If value = False And t4 > 0 Then playerData(Precise_Touch_Offset) -= 16
            End Set
        End Property

        Public Property Long_Range_Drive As Boolean
            Get
                Dim t1 As Integer = playerData(Long_Range_Drive_Offset) Mod 128
                Dim t2 As Integer = t1 Mod 64
                ' Bit 5 is isolated by Mod 64, then \ 32. For example, 0x60 (96) gives 96 Mod 64 =
                ' 32, then 1.
                Dim t3 As Integer = t2 \ 32

                If t3 > 0 Then Return True

                Return False
            End Get

            Set(ByVal value As Boolean)

                Dim t1 As Integer = playerData(Long_Range_Drive_Offset) Mod 128
                Dim t2 As Integer = t1 Mod 64
                Dim t3 As Integer = t2 \ 32

                If value = True And t3 < 1 Then playerData(Long_Range_Drive_Offset) += 32
                If value = False And t3 > 0 Then playerData(Long_Range_Drive_Offset) -= 32
            End Set
        End Property

        Public Property Knuckle_Shot As Boolean
            Get
                Dim t1 As Integer = playerData(Knuckle_Shot_Offset) Mod 128
                ' Mod 128 removes bit 7 first, so \ 64 yields only bit 6.
                Dim t2 As Integer = t1 \ 64

                If t2 > 0 Then Return True

                Return False
            End Get

            Set(ByVal value As Boolean)

                Dim t1 As Integer = playerData(Knuckle_Shot_Offset) Mod 128
                Dim t2 As Integer = t1 \ 64

                If value = True And t2 < 1 Then playerData(Knuckle_Shot_Offset) += 64
                If value = False And t2 > 0 Then playerData(Knuckle_Shot_Offset) -= 64
            End Set
        End Property

        Public Property Acrobatic_Finishing As Boolean
            Get
                ' A byte never exceeds 255, so \ 128 alone is already 0 or 1 and reflects bit 7
                ' with no preceding Mod.
                Dim t1 As Integer = playerData(Acrobatic_Finishing_Offset) \ 128

                If t1 > 0 Then Return True

                Return False
            End Get

            Set(ByVal value As Boolean)

                Dim t1 As Integer = playerData(Acrobatic_Finishing_Offset) \ 128

                ' Adding 128 only when bit 7 is clear keeps the byte at or below 255. Subtracting
                ' only when it is set keeps the byte from going below 0.
                If value = True And t1 < 1 Then playerData(Acrobatic_Finishing_Offset) += 128
                If value = False And t1 > 0 Then playerData(Acrobatic_Finishing_Offset) -= 128
            End Set
        End Property

        ''' <summary>
        ''' This reads and writes bit 0 of byte 44 with the same arithmetic Scissors_Feint applies
        ''' to byte 43.
        ''' </summary>
        Public Property First_Time_Shot As Boolean
            Get
                Dim t1 As Integer = playerData(First_Time_Shot_Offset) Mod 128
                Dim t2 As Integer = t1 Mod 64
                Dim t3 As Integer = t2 Mod 32
                Dim t4 As Integer = t3 Mod 16
                Dim t5 As Integer = t4 Mod 8
                Dim t6 As Integer = t5 Mod 4
                Dim t7 As Integer = t6 Mod 2

                If t7 > 0 Then Return True

                Return False
            End Get

            Set(ByVal value As Boolean)

                Dim t1 As Integer = playerData(First_Time_Shot_Offset) Mod 128
                Dim t2 As Integer = t1 Mod 64
                Dim t3 As Integer = t2 Mod 32
                Dim t4 As Integer = t3 Mod 16
                Dim t5 As Integer = t4 Mod 8
                Dim t6 As Integer = t5 Mod 4
                Dim t7 As Integer = t6 Mod 2

                If value = True And t7 < 1 Then playerData(First_Time_Shot_Offset) += 1
                If value = False And t7 > 0 Then playerData(First_Time_Shot_Offset) -= 1
            End Set
        End Property

        ''' <summary>
        ''' This covers bit 1 of byte 44 and mirrors Flip_Flap.
        ''' </summary>
        Public Property One_Touch_Pass As Boolean
            Get
                Dim t1 As Integer = playerData(One_Touch_Pass_Offset) Mod 128
                Dim t2 As Integer = t1 Mod 64
                Dim t3 As Integer = t2 Mod 32
                Dim t4 As Integer = t3 Mod 16
                Dim t5 As Integer = t4 Mod 8
                Dim t6 As Integer = t5 Mod 4
                Dim t7 As Integer = t6 \ 2

                If t7 > 0 Then Return True

                Return False
            End Get

            Set(ByVal value As Boolean)

                Dim t1 As Integer = playerData(One_Touch_Pass_Offset) Mod 128
                Dim t2 As Integer = t1 Mod 64
                Dim t3 As Integer = t2 Mod 32
                Dim t4 As Integer = t3 Mod 16
                Dim t5 As Integer = t4 Mod 8
                Dim t6 As Integer = t5 Mod 4
                Dim t7 As Integer = t6 \ 2

                If value = True And t7 < 1 Then playerData(One_Touch_Pass_Offset) += 2
                If value = False And t7 > 0 Then playerData(One_Touch_Pass_Offset) -= 2
            End Set
        End Property

        ''' <summary>
        ''' This covers bit 2 of byte 44, with weight 4, and mirrors Marseille_Turn.
        ''' </summary>
        Public Property Weighted_Pass As Boolean
            Get
                Dim t1 As Integer = playerData(Weighted_Pass_Offset) Mod 128
                Dim t2 As Integer = t1 Mod 64
                Dim t3 As Integer = t2 Mod 32
                Dim t4 As Integer = t3 Mod 16
                Dim t5 As Integer = t4 Mod 8
                Dim t6 As Integer = t5 \ 4

                If t6 > 0 Then Return True

                Return False
            End Get

            Set(ByVal value As Boolean)

                Dim t1 As Integer = playerData(Weighted_Pass_Offset) Mod 128
                Dim t2 As Integer = t1 Mod 64
                Dim t3 As Integer = t2 Mod 32
                Dim t4 As Integer = t3 Mod 16
                Dim t5 As Integer = t4 Mod 8
                Dim t6 As Integer = t5 \ 4

                If value = True And t6 < 1 Then playerData(Weighted_Pass_Offset) += 4
                If value = False And t6 > 0 Then playerData(Weighted_Pass_Offset) -= 4
            End Set
        End Property

        ''' <summary>
        ''' This covers bit 3 of byte 44, with weight 8.
        ''' </summary>
        Public Property Pinpoint_Crossing As Boolean
            Get
                Dim t1 As Integer = playerData(Pinpoint_Crossing_Offset) Mod 128
                Dim t2 As Integer = t1 Mod 64
                Dim t3 As Integer = t2 Mod 32
                Dim t4 As Integer = t3 Mod 16
                Dim t5 As Integer = t4 \ 8

                If t5 > 0 Then Return True

                Return False
            End Get

            Set(ByVal value As Boolean)

                Dim t1 As Integer = playerData(Pinpoint_Crossing_Offset) Mod 128
                Dim t2 As Integer = t1 Mod 64
                Dim t3 As Integer = t2 Mod 32
                Dim t4 As Integer = t3 Mod 16
                Dim t5 As Integer = t4 \ 8

                If value = True And t5 < 1 Then playerData(Pinpoint_Crossing_Offset) += 8
                If value = False And t5 > 0 Then playerData(Pinpoint_Crossing_Offset) -= 8
            End Set
        End Property

        ''' <summary>
        ''' This covers bit 4 of byte 44, with weight 16.
        ''' </summary>
        Public Property Outside_Curler As Boolean
            Get
                Dim t1 As Integer = playerData(Outside_Curler_Offset) Mod 128
                Dim t2 As Integer = t1 Mod 64
                Dim t3 As Integer = t2 Mod 32
                Dim t4 As Integer = t3 \ 16

                If t4 > 0 Then Return True

                Return False
            End Get

            Set(ByVal value As Boolean)

                Dim t1 As Integer = playerData(Outside_Curler_Offset) Mod 128
                Dim t2 As Integer = t1 Mod 64
                Dim t3 As Integer = t2 Mod 32
                Dim t4 As Integer = t3 \ 16

                If value = True And t4 < 1 Then playerData(Outside_Curler_Offset) += 16
                If value = False And t4 > 0 Then playerData(Outside_Curler_Offset) -= 16
            End Set
        End Property

        ''' <summary>
        ''' This covers bit 5 of byte 44, with weight 32.
        ''' </summary>
        Public Property Low_Punt_Trajectory As Boolean
            Get
                Dim t1 As Integer = playerData(Low_Punt_Trajectory_Offset) Mod 128
                Dim t2 As Integer = t1 Mod 64
                Dim t3 As Integer = t2 \ 32

                If t3 > 0 Then Return True

                Return False
            End Get

            Set(ByVal value As Boolean)

                Dim t1 As Integer = playerData(Low_Punt_Trajectory_Offset) Mod 128
                Dim t2 As Integer = t1 Mod 64
                Dim t3 As Integer = t2 \ 32

                If value = True And t3 < 1 Then playerData(Low_Punt_Trajectory_Offset) += 32
                If value = False And t3 > 0 Then playerData(Low_Punt_Trajectory_Offset) -= 32
            End Set
        End Property

        ''' <summary>
        ''' This covers bit 6 of byte 44, with weight 64. The leading Mod 128 keeps bit 7 out of the
        ''' result.
        ''' </summary>
        Public Property Long_Throw As Boolean
            Get
                Dim t1 As Integer = playerData(Long_Throw_Offset) Mod 128
                Dim t2 As Integer = t1 \ 64

                If t2 > 0 Then Return True

                Return False
            End Get

            Set(ByVal value As Boolean)

                Dim t1 As Integer = playerData(Long_Throw_Offset) Mod 128
                Dim t2 As Integer = t1 \ 64

                If value = True And t2 < 1 Then playerData(Long_Throw_Offset) += 64
                If value = False And t2 > 0 Then playerData(Long_Throw_Offset) -= 64
            End Set
        End Property

        ''' <summary>
        ''' This covers bit 7 of byte 44 and uses the same direct \ 128 test as Acrobatic_Finishing.
        ''' </summary>
        Public Property GK_Long_Throw As Boolean
            Get
                Dim t1 As Integer = playerData(GK_Long_Throw_Offset) \ 128

                If t1 > 0 Then Return True

                Return False
            End Get

            Set(ByVal value As Boolean)

                Dim t1 As Integer = playerData(GK_Long_Throw_Offset) \ 128

                If value = True And t1 < 1 Then playerData(GK_Long_Throw_Offset) += 128
                If value = False And t1 > 0 Then playerData(GK_Long_Throw_Offset) -= 128
            End Set
        End Property

        ''' <summary>
        ''' This covers bit 0 of byte 45. The cascade is unchanged, only the offset differs.
        ''' </summary>
        Public Property Man_Marking As Boolean
            Get
                Dim t1 As Integer = playerData(Man_Marking_Offset) Mod 128
                Dim t2 As Integer = t1 Mod 64
                Dim t3 As Integer = t2 Mod 32
                Dim t4 As Integer = t3 Mod 16
                Dim t5 As Integer = t4 Mod 8
                Dim t6 As Integer = t5 Mod 4
                Dim t7 As Integer = t6 Mod 2

                If t7 > 0 Then Return True

                Return False
            End Get

            Set(ByVal value As Boolean)

                Dim t1 As Integer = playerData(Man_Marking_Offset) Mod 128
                Dim t2 As Integer = t1 Mod 64
                Dim t3 As Integer = t2 Mod 32
                Dim t4 As Integer = t3 Mod 16
                Dim t5 As Integer = t4 Mod 8
                Dim t6 As Integer = t5 Mod 4
                Dim t7 As Integer = t6 Mod 2

                If value = True And t7 < 1 Then playerData(Man_Marking_Offset) += 1
                If value = False And t7 > 0 Then playerData(Man_Marking_Offset) -= 1
            End Set
        End Property

        ''' <summary>
        ''' This covers bit 1 of byte 45, with weight 2.
        ''' </summary>
        Public Property Track_Back As Boolean
            Get
                Dim t1 As Integer = playerData(Track_Back_Offset) Mod 128
                Dim t2 As Integer = t1 Mod 64
                Dim t3 As Integer = t2 Mod 32
                Dim t4 As Integer = t3 Mod 16
                Dim t5 As Integer = t4 Mod 8
                Dim t6 As Integer = t5 Mod 4
                Dim t7 As Integer = t6 \ 2

                If t7 > 0 Then Return True

                Return False
            End Get

            Set(ByVal value As Boolean)

                Dim t1 As Integer = playerData(Track_Back_Offset) Mod 128
                Dim t2 As Integer = t1 Mod 64
                Dim t3 As Integer = t2 Mod 32
                Dim t4 As Integer = t3 Mod 16
                Dim t5 As Integer = t4 Mod 8
                Dim t6 As Integer = t5 Mod 4
                Dim t7 As Integer = t6 \ 2

                If value = True And t7 < 1 Then playerData(Track_Back_Offset) += 2
                If value = False And t7 > 0 Then playerData(Track_Back_Offset) -= 2
            End Set
        End Property

        ''' <summary>
        ''' This covers bit 2 of byte 45, with weight 4.
        ''' </summary>
        Public Property Captaincy As Boolean
            Get
                Dim t1 As Integer = playerData(Captaincy_Offset) Mod 128
                Dim t2 As Integer = t1 Mod 64
                Dim t3 As Integer = t2 Mod 32
                Dim t4 As Integer = t3 Mod 16
                Dim t5 As Integer = t4 Mod 8
                Dim t6 As Integer = t5 \ 4

                If t6 > 0 Then Return True

                Return False
            End Get

            Set(ByVal value As Boolean)

                Dim t1 As Integer = playerData(Captaincy_Offset) Mod 128
                Dim t2 As Integer = t1 Mod 64
                Dim t3 As Integer = t2 Mod 32
                Dim t4 As Integer = t3 Mod 16
                Dim t5 As Integer = t4 Mod 8
                Dim t6 As Integer = t5 \ 4

                If value = True And t6 < 1 Then playerData(Captaincy_Offset) += 4
                If value = False And t6 > 0 Then playerData(Captaincy_Offset) -= 4
            End Set
        End Property

        ''' <summary>
        ''' This covers bit 3 of byte 45, with weight 8, which is the highest bit of that byte this
        ''' class manages.
        ''' </summary>
        Public Property Super_Sub As Boolean
            Get
                Dim t1 As Integer = playerData(Super_Sub_Offset) Mod 128
                Dim t2 As Integer = t1 Mod 64
                Dim t3 As Integer = t2 Mod 32
                Dim t4 As Integer = t3 Mod 16
                Dim t5 As Integer = t4 \ 8

                If t5 > 0 Then Return True

                Return False
            End Get

            Set(ByVal value As Boolean)

                Dim t1 As Integer = playerData(Super_Sub_Offset) Mod 128
                Dim t2 As Integer = t1 Mod 64
                Dim t3 As Integer = t2 Mod 32
                Dim t4 As Integer = t3 Mod 16
                Dim t5 As Integer = t4 \ 8

                If value = True And t5 < 1 Then playerData(Super_Sub_Offset) += 8
                If value = False And t5 > 0 Then playerData(Super_Sub_Offset) -= 8
            End Set
        End Property
#End Region

    End Class

    ''' <summary>
    ''' Decodes appearance values packed into bit fields at scattered offsets. It includes a 32-bit
    ''' identifier, a one-bit mode, and several small numeric fields that the getters report
    ''' starting at 1.
    ''' </summary>
    Public NotInheritable Class FaceClass
        Inherits Main

        Private playerData() As Byte = {}

        ''' <summary>
        ''' Offsets are byte positions within the record. Wrinkles spans two bytes, 76 and 77, and
        ''' the identifier spans four bytes, 0 to 3.
        ''' </summary>
        Private Player_ID_Offset As Integer = 0
        Private Face_Mode_Offset As Integer = 11
        Private Skin_Colour_Offset As Integer = 12
        Private Skin_Type_Offset As Integer = 85
        Private Wrinkles_Offset As Integer = 76
        Private Iris_Colour_Offset As Integer = 52
        Private Eye_Brightness_Offset As Integer = 81

        ''' <summary>
        ''' As in the other classes, the constructor keeps the caller's array rather than a copy,
        ''' and EditingMode is unused.
        ''' </summary>
        Sub New(p() As Byte, EditingMode As String)
            playerData = p
        End Sub


        Public Property PlayerID As UInt32
            Get
                ' The four bytes at the start of the record are read as an unsigned 32-bit integer
                ' in BitConverter's byte order, which is the machine's order.
                Return BitConverter.ToUInt32(playerData, Player_ID_Offset)
            End Get

            Set(ByVal value As UInt32)

                ' The setter overwrites all four identifier bytes at once, using the same byte
                ' order the getter reads.
                Buffer.BlockCopy(BitConverter.GetBytes(value), 0, playerData, Player_ID_Offset, 4)

            End Set
        End Property

        Public Property Face_Mode As String
            Get
                Dim t As String = "Defaut"
                ' Dividing the byte by 128 yields bit 7, so t1 can only be 0 or 1, which maps to
                ' "Default" or "Build".
                Dim t1 As Integer = playerData(Face_Mode_Offset) \ 128

                If t1 = 0 Then Return "Default"
                If t1 = 1 Then Return "Build"

                Return t
            End Get

            Set(ByVal value As String)
                Dim t As Integer = playerData(Face_Mode_Offset) \ 128

                ' Only the exact strings "Default" and "Build" are handled. Any other text,
                ' including a different case, leaves the byte untouched. Within each branch, bit 7
                ' is changed only when it differs from the request, so the lower seven bits stay
                ' intact.
                Select Case value
                    Case "Default"
                        Select Case t
                            Case 0

                            Case 1
                                playerData(Face_Mode_Offset) -= 128
                        End Select
                    Case "Build"

                        Select Case t
                            Case 0
                                playerData(Face_Mode_Offset) += 128
                            Case 1
                        End Select
                End Select
            End Set
        End Property

        Public Property Skin_Colour As Integer
            Get
                Dim t1 As Integer = playerData(Skin_Colour_Offset) Mod 128
                Dim t2 As Integer = t1 Mod 64
                Dim t3 As Integer = t2 Mod 32
                Dim t4 As Integer = t3 Mod 16
                ' The Mod cascade down to Mod 8 keeps bits 0 to 2, which is a three-bit field
                ' holding 0 to 7 and reported as 1 to 8.
                Dim t5 As Integer = t4 Mod 8

                Return t5 + 1
            End Get
            Set(ByVal value As Integer)
                Dim t1 As Integer = playerData(Skin_Colour_Offset) Mod 128
                Dim t2 As Integer = t1 Mod 64
                Dim t3 As Integer = t2 Mod 32
                Dim t4 As Integer = t3 Mod 16
                Dim t5 As Integer = t4 Mod 8

                ' The old field value is removed and the new value minus one is added. For
                ' example, byte 163 has field 3; setting 6 gives 163 - 3 + 5 = 165, leaving bits 3
                ' to 7 as they were. Values outside 1 to 8 would spill into higher bits or borrow
                ' from them.
                playerData(Skin_Colour_Offset) = playerData(Skin_Colour_Offset) - (t5 * 1) + ((value - 1) * 1)
            End Set
        End Property

        Public Property Skin_Type As Integer
            Get
                Dim t1 As Integer = playerData(Skin_Type_Offset) Mod 128
                Dim t2 As Integer = t1 Mod 64
                Dim t3 As Integer = t2 Mod 32
                ' Mod 32 keeps bits 0 to 4, and \ 2 drops bit 0, leaving a four-bit field on bits
                ' 1 to 4 with range 1 to 16 after the +1. For example, byte 71 gives 71 Mod 32 =
                ' 7, 7 \ 2 = 3, so the type is 4.
                Dim t4 As Integer = t3 \ 2

                Return t4 + 1

            End Get
            Set(ByVal value As Integer)
                Dim t1 As Integer = playerData(Skin_Type_Offset) Mod 128
                Dim t2 As Integer = t1 Mod 64
                Dim t3 As Integer = t2 Mod 32
                Dim t4 As Integer = t3 \ 2

                ' The field sits one bit up, so both the old and new values are scaled by 2. Bit 0
                ' and bits 5 to 7 keep their contents as long as the value stays within 1 to 16.
                playerData(Skin_Type_Offset) = playerData(Skin_Type_Offset) - (t4 * 2) + ((value - 1) * 2)
            End Set
        End Property

        ''' <summary>
        ''' Reads a three-bit field on bits 7 to 9 of the 16-bit word at offsets 76 and 77, so the
        ''' field crosses the boundary between the two bytes.
        ''' </summary>
        Public Property Wrinkles As Integer
            Get
                ' The Mod chain from 32768 down to 1024 keeps bits 0 to 9, and \ 128 then drops
                ' bits 0 to 6. For example, word 896 (bytes 0x80, 0x03) stays 896, and 896 \ 128 =
                ' 7, so Wrinkles reads 8.
                Dim temp As Integer = BitConverter.ToUInt16(playerData, Wrinkles_Offset) Mod 32768
                Dim temp1 As Integer = temp Mod 16384
                Dim temp2 As Integer = temp1 Mod 8192
                Dim temp3 As Integer = temp2 Mod 4096
                Dim temp4 As Integer = temp3 Mod 2048
                Dim temp5 As Integer = temp4 Mod 1024
                Dim temp6 As Integer = temp5 \ 128

                Return temp6 + 1
            End Get
            Set(ByVal value As Integer)
                Dim temp As Integer = BitConverter.ToUInt16(playerData, Wrinkles_Offset) Mod 32768
                Dim temp1 As Integer = temp Mod 16384
                Dim temp2 As Integer = temp1 Mod 8192
                Dim temp3 As Integer = temp2 Mod 4096
                Dim temp4 As Integer = temp3 Mod 2048
                Dim temp5 As Integer = temp4 Mod 1024
                Dim temp6 As Integer = temp5 \ 128

                ' The arithmetic runs on the whole 16-bit word, so a change in the field can move
                ' bits in both bytes. For example, word 896 set to 1 becomes 896 - 896 + 0 = 0.
                Dim temp7 As Integer = BitConverter.ToUInt16(playerData, Wrinkles_Offset) - (temp6 * 128) + ((value - 1) * 128)
                ' GetBytes on an Integer returns four bytes, and only the first two are copied
                ' back. On a little-endian machine these are the low 16 bits, which matches the
                ' order ToUInt16 reads.
                Buffer.BlockCopy(BitConverter.GetBytes(temp7), 0, playerData, Wrinkles_Offset, 2)

            End Set
        End Property

        Public Property Eye_Brightness As Integer
            Get
                Dim temp As Integer = playerData(Eye_Brightness_Offset) Mod 128
                Dim temp1 As Integer = temp Mod 64
                ' Mod 64 keeps bits 0 to 5, and \ 32 isolates bit 5 alone. The getter therefore
                ' returns 0 or 1, and unlike the other fields here it has no +1 offset.
                Dim temp2 As Integer = temp1 \ 32

                Return temp2
            End Get
            Set(ByVal value As Integer)
                Dim temp As Integer = playerData(Eye_Brightness_Offset) Mod 128
                Dim temp1 As Integer = temp Mod 64
                Dim temp2 As Integer = temp1 \ 32

                ' The setter expects 0 or 1. A larger value multiplied by 32 adds into bit 6 and
                ' above instead of staying within the one-bit field.
                playerData(Eye_Brightness_Offset) = playerData(Eye_Brightness_Offset) - (temp2 * 32) + (value * 32)
            End Set
        End Property

        Public Property Iris_Colour As Integer
            Get
                ' The upper four bits of the byte, the high nibble, form the colour field.
                ' Dividing by 16 gives 0 to 15, reported as 1 to 16.
                Dim temp As Integer = playerData(Iris_Colour_Offset) \ 16

                Return temp + 1
            End Get
            Set(ByVal value As Integer)
                Dim temp As Integer = playerData(Iris_Colour_Offset) \ 16

                ' The old nibble is swapped for the new one and the low four bits are kept. For
                ' example, byte 0x35 (53) with colour 4 set to 2 gives 53 - 48 + 16 = 21 (0x15).
                playerData(Iris_Colour_Offset) = playerData(Iris_Colour_Offset) - (temp * 16) + ((value - 1) * 16)
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Holds the shared record array for later use but currently exposes no fields from it.
    ''' </summary>
    Public NotInheritable Class HairStyleClass
        Inherits Main

        Private playerData() As Byte = {}

        Sub New(p() As Byte, EditingMode As String)
            playerData = p
        End Sub

    End Class

    ''' <summary>
    ''' Stores height and weight as single bytes holding an offset from a fixed base, so each fits
    ''' in one byte.
    ''' </summary>
    Public NotInheritable Class PhysiqueClass
        Inherits Main

        Private playerData() As Byte = {}

        Private Height_Offset As Integer = 12
        Private Weight_Offset As Integer = 13

        Sub New(p() As Byte, EditingMode As String)
            playerData = p
        End Sub

        Public Property Height As Integer
            Get
                ' The stored byte is added to a base of 132, so readable heights run from 132 to
                ' 387.
                Return playerData(Height_Offset) + 132
            End Get

            Set(ByVal value As Integer)
                ' The byte stores value minus 132, so only inputs from 132 to 387 fit. Values
                ' outside that range cannot be narrowed into a Byte and raise an overflow under
                ' Visual Basic's default checking.
                playerData(Height_Offset) = value - 132
            End Set
        End Property

        Public Property Weight As Integer
            Get
                ' Weight is kept relative to a base of 30, giving a readable range of 30 to 285.
                Return playerData(Weight_Offset) + 30
            End Get

            Set(ByVal value As Integer)
                ' Inputs must lie between 30 and 285 so that value minus 30 fits in a byte. Unlike
                ' the bit-field setters, this overwrites the whole byte.
                playerData(Weight_Offset) = value - 30
            End Set
        End Property

    End Class

End Namespace
