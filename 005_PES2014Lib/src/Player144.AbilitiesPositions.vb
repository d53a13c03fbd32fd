' Exposes a player's ability ratings and position grades as integer and string properties that
' read and write bit fields inside the playerData byte array, one offset field per property. Three
' encodings appear: plain 0-99 ratings whose byte may carry an extra top bit of 128; small 1-based
' levels packed into a few bits of a byte; and A/B/C grades held in two-bit fields at different
' bit positions. Each setter first reads the current byte and then changes only the bits of its
' own field, so any other data that shares the byte is kept. No setter checks its input, so
' callers must pass values that fit the field.
Partial Public Class Player144

    ''' <summary>
    ''' The low six bits hold the rating minus 40, so readable values run from 40 to 103, and the
    ''' top two bits are left to other data. Example: byte 213 (0xD5) gives 213 Mod 64 = 21, so the
    ''' getter returns 61.
    ''' </summary>
    Public Property Dribbling2() As Integer
        Get
            Dim tmp = playerData(Dribble_Accuracy_Offset) Mod &H40 '64
            Return tmp + 40
        End Get
        Set(ByVal value As Integer)
            ' The first two terms clear the low six bits (213 - 21 = 192) and the last adds the
            ' new offset, so setting 70 stores 192 + 30 = 222. A value outside 40 to 103 spills
            ' out of the six-bit field, and any result outside 0 to 255 makes CByte throw
            ' OverflowException.
            Me.playerData(Me.Dribble_Accuracy_Offset) = CByte(Me.playerData(Me.Dribble_Accuracy_Offset) - (Me.playerData(Me.Dribble_Accuracy_Offset) Mod &H40) + (value - 40))
        End Set
    End Property
    ''' <summary>
    ''' A byte from 0 to 99 is the rating itself, while a larger byte is read as the rating plus
    ''' 128, so byte 203 reads as 75. Every plain rating in this file uses this same two-branch
    ''' scheme.
    ''' </summary>
    Public Property DribbleSpeed() As Integer
        Get
            If Me.playerData(Me.Dribble_Speed_Offset) <= 99 Then
                Return Me.playerData(Me.Dribble_Speed_Offset)
            End If
            Return (Me.playerData(Me.Dribble_Speed_Offset) - &H80)
        End Get
        Set(ByVal value As Integer)
            ' The branch follows the top bit already in the byte, not the new value, so that bit
            ' survives a write: with byte 203, setting 80 stores 208, and with byte 60, setting 80
            ' stores 80.
            If Me.playerData(Me.Dribble_Speed_Offset) <= 99 Then
                Me.playerData(Me.Dribble_Speed_Offset) = CByte(value)
            Else
                Me.playerData(Me.Dribble_Speed_Offset) = CByte((value + &H80))
            End If
        End Set
    End Property
    ''' <summary>
    ''' Same flagged-byte encoding as DribbleSpeed; byte 99 is the largest byte read as a plain
    ''' rating, and byte 192 (0xC0) reads back as 64.
    ''' </summary>
    Public Property ShortPassAcc() As Integer
        Get
            If Me.playerData(Me.Short_Pass_Accuracy_Offset) <= 99 Then
                Return Me.playerData(Me.Short_Pass_Accuracy_Offset)
            End If
            Return (Me.playerData(Me.Short_Pass_Accuracy_Offset) - &H80)
        End Get
        Set(ByVal value As Integer)
            ' CByte throws OverflowException when the stored number leaves 0 to 255, so with the
            ' top bit set the value must stay at or below 127, and a negative value fails in both
            ' branches.
            If Me.playerData(Me.Short_Pass_Accuracy_Offset) <= 99 Then
                Me.playerData(Me.Short_Pass_Accuracy_Offset) = CByte(value)
            Else
                Me.playerData(Me.Short_Pass_Accuracy_Offset) = CByte((value + &H80))
            End If
        End Set
    End Property
    ''' <summary>
    ''' Byte 150 is above 99, so the getter subtracts 128 and returns 22.
    ''' </summary>
    Public Property ShortPassSpeed() As Integer
        Get
            If Me.playerData(Me.Short_Pass_Speed_Offset) <= 99 Then
                Return Me.playerData(Me.Short_Pass_Speed_Offset)
            End If
            Return (Me.playerData(Me.Short_Pass_Speed_Offset) - &H80)
        End Get
        Set(ByVal value As Integer)
            ' Setting 90 stores 218 when the current byte is above 99, and 90 otherwise.
            If Me.playerData(Me.Short_Pass_Speed_Offset) <= 99 Then
                Me.playerData(Me.Short_Pass_Speed_Offset) = CByte(value)
            Else
                Me.playerData(Me.Short_Pass_Speed_Offset) = CByte((value + &H80))
            End If
        End Set
    End Property
    ''' <summary>
    ''' Same scheme again: byte 45 is returned unchanged, while byte 173 yields 45 as well, since
    ''' the top bit is removed.
    ''' </summary>
    Public Property LongPassAcc() As Integer
        Get
            If Me.playerData(Me.Long_Pass_Accuracy_Offset) <= 99 Then
                Return Me.playerData(Me.Long_Pass_Accuracy_Offset)
            End If
            Return (Me.playerData(Me.Long_Pass_Accuracy_Offset) - &H80)
        End Get
        Set(ByVal value As Integer)
            ' A value of 100 written while the byte is plain is stored as 100, which the getter
            ' then reads through the second branch as -28, so the range 0 to 99 must be kept.
            If Me.playerData(Me.Long_Pass_Accuracy_Offset) <= 99 Then
                Me.playerData(Me.Long_Pass_Accuracy_Offset) = CByte(value)
            Else
                Me.playerData(Me.Long_Pass_Accuracy_Offset) = CByte((value + &H80))
            End If
        End Set
    End Property
    ''' <summary>
    ''' Byte 128 is the smallest flagged byte and reads back as 0.
    ''' </summary>
    Public Property LongPassSpeed() As Integer
        Get
            If Me.playerData(Me.Long_Pass_Speed_Offset) <= 99 Then
                Return Me.playerData(Me.Long_Pass_Speed_Offset)
            End If
            Return (Me.playerData(Me.Long_Pass_Speed_Offset) - &H80)
        End Get
        Set(ByVal value As Integer)
            If Me.playerData(Me.Long_Pass_Speed_Offset) <= 99 Then
                Me.playerData(Me.Long_Pass_Speed_Offset) = CByte(value)
            Else
                Me.playerData(Me.Long_Pass_Speed_Offset) = CByte((value + &H80))
            End If
        End Set
    End Property
    ''' <summary>
    ''' Byte 255 reads as 127, the largest value the flagged branch can hold.
    ''' </summary>
    Public Property ShootAcc() As Integer
        Get
            If Me.playerData(Me.Shot_Accuracy_Offset) <= 99 Then
                Return Me.playerData(Me.Shot_Accuracy_Offset)
            End If
            Return (Me.playerData(Me.Shot_Accuracy_Offset) - &H80)
        End Get
        Set(ByVal value As Integer)
            ' Setting 60 stores either 60 or 188, depending only on whether the current byte is
            ' above 99.
            If Me.playerData(Me.Shot_Accuracy_Offset) <= 99 Then
                Me.playerData(Me.Shot_Accuracy_Offset) = CByte(value)
            Else
                Me.playerData(Me.Shot_Accuracy_Offset) = CByte((value + &H80))
            End If
        End Set
    End Property
    ''' <summary>
    ''' Byte 99 reads as 99 and byte 100 as -28, because the cut-off is 99 rather than 127.
    ''' </summary>
    Public Property ShootPower() As Integer
        Get
            If Me.playerData(Me.Shot_Power_Offset) <= 99 Then
                Return Me.playerData(Me.Shot_Power_Offset)
            End If
            Return (Me.playerData(Me.Shot_Power_Offset) - &H80)
        End Get
        Set(ByVal value As Integer)
            If Me.playerData(Me.Shot_Power_Offset) <= 99 Then
                Me.playerData(Me.Shot_Power_Offset) = CByte(value)
            Else
                Me.playerData(Me.Shot_Power_Offset) = CByte((value + &H80))
            End If
        End Set
    End Property
    ''' <summary>
    ''' The getter and setter use the same test, so reading a value back just after writing it
    ''' returns that value for any value from 0 to 99.
    ''' </summary>
    Public Property ShootTechnique() As Integer
        Get
            If Me.playerData(Me.Shot_Technique_Offset) <= 99 Then
                Return Me.playerData(Me.Shot_Technique_Offset)
            End If
            Return (Me.playerData(Me.Shot_Technique_Offset) - &H80)
        End Get
        Set(ByVal value As Integer)
            If Me.playerData(Me.Shot_Technique_Offset) <= 99 Then
                Me.playerData(Me.Shot_Technique_Offset) = CByte(value)
            Else
                Me.playerData(Me.Shot_Technique_Offset) = CByte((value + &H80))
            End If
        End Set
    End Property
    ''' <summary>
    ''' Byte 200 reads as 72; setting 72 on that byte stores 200 again.
    ''' </summary>
    Public Property FKAcc() As Integer
        Get
            If Me.playerData(Me.Free_Kick_Accuracy_Offset) <= 99 Then
                Return Me.playerData(Me.Free_Kick_Accuracy_Offset)
            End If
            Return (Me.playerData(Me.Free_Kick_Accuracy_Offset) - &H80)
        End Get
        Set(ByVal value As Integer)
            If Me.playerData(Me.Free_Kick_Accuracy_Offset) <= 99 Then
                Me.playerData(Me.Free_Kick_Accuracy_Offset) = CByte(value)
            Else
                Me.playerData(Me.Free_Kick_Accuracy_Offset) = CByte((value + &H80))
            End If
        End Set
    End Property
    ''' <summary>
    ''' Same flagged-byte scheme as the ratings above, on its own offset.
    ''' </summary>
    Public Property Swerve() As Integer
        Get
            If Me.playerData(Me.Swerve_Offset) <= 99 Then
                Return Me.playerData(Me.Swerve_Offset)
            End If
            Return (Me.playerData(Me.Swerve_Offset) - &H80)
        End Get
        Set(ByVal value As Integer)
            If Me.playerData(Me.Swerve_Offset) <= 99 Then
                Me.playerData(Me.Swerve_Offset) = CByte(value)
            Else
                Me.playerData(Me.Swerve_Offset) = CByte((value + &H80))
            End If
        End Set
    End Property
    ''' <summary>
    ''' Byte 77 reads as 77, and setting 81 on it stores 81.
    ''' </summary>
    Public Property Header() As Integer
        Get
            If Me.playerData(Me.Header_Offset) <= 99 Then
                Return Me.playerData(Me.Header_Offset)
            End If
            Return (Me.playerData(Me.Header_Offset) - &H80)
        End Get
        Set(ByVal value As Integer)
            If Me.playerData(Me.Header_Offset) <= 99 Then
                Me.playerData(Me.Header_Offset) = CByte(value)
            Else
                Me.playerData(Me.Header_Offset) = CByte((value + &H80))
            End If
        End Set
    End Property
    ''' <summary>
    ''' Byte 240 reads as 112; setting 99 on it stores 227.
    ''' </summary>
    Public Property Jump() As Integer
        Get
            If Me.playerData(Me.Jump_Offset) <= 99 Then
                Return Me.playerData(Me.Jump_Offset)
            End If
            Return (Me.playerData(Me.Jump_Offset) - &H80)
        End Get
        Set(ByVal value As Integer)
            If Me.playerData(Me.Jump_Offset) <= 99 Then
                Me.playerData(Me.Jump_Offset) = CByte(value)
            Else
                Me.playerData(Me.Jump_Offset) = CByte((value + &H80))
            End If
        End Set
    End Property
    ''' <summary>
    ''' The top bit is never set or cleared here, only carried over from the old byte.
    ''' </summary>
    Public Property TeamWork() As Integer
        Get
            If Me.playerData(Me.Teamwork_Offset) <= 99 Then
                Return Me.playerData(Me.Teamwork_Offset)
            End If
            Return (Me.playerData(Me.Teamwork_Offset) - &H80)
        End Get
        Set(ByVal value As Integer)
            If Me.playerData(Me.Teamwork_Offset) <= 99 Then
                Me.playerData(Me.Teamwork_Offset) = CByte(value)
            Else
                Me.playerData(Me.Teamwork_Offset) = CByte((value + &H80))
            End If
        End Set
    End Property
    ''' <summary>
    ''' Each Mod by a smaller power of two keeps fewer low bits, and since each divisor divides the
    ''' one before it, the chain ends at byte Mod 4, the low two bits.
    ''' </summary>
    Public Property Attack_Resistance() As Integer
        Get
            Dim temp = (playerData(Attack_Resistance_Offset) Mod &H80) 'take first 7 bits
            Dim temp2 = temp Mod &H40
            Dim temp3 = temp2 Mod &H20
            Dim temp4 = temp3 Mod &H10
            Dim temp5 = temp4 Mod &H8
            Dim temp6 = temp5 Mod &H4

            ' Field values 0, 1 and 2 map to 1, 2 and 3, and a field of 3 also returns 3, so the
            ' result stays in 1 to 3. Example: byte 134 (0x86) gives 134 Mod 4 = 2, which returns
            ' 3.
            If temp6 > 2 Then Return temp6 Else Return temp6 + 1 'make sure between A, B, C 
        End Get
        Set
            Dim temp = (playerData(Attack_Resistance_Offset) Mod &H80) 'take first 7 bits
            Dim temp2 = temp Mod &H40
            Dim temp3 = temp2 Mod &H20
            Dim temp4 = temp3 Mod &H10
            Dim temp5 = temp4 Mod &H8
            Dim temp6 = temp5 Mod &H4

            ' Subtracting the old field and adding value - 1 replaces only the low two bits: from
            ' byte 134, setting 1 gives 134 - 2 + 0 = 132. Values above 4 carry into bit 2, and a
            ' value of 0 borrows from the higher bits.
            playerData(Attack_Resistance_Offset) -= (temp6) * 1
            playerData(Attack_Resistance_Offset) += (value - 1) * 1
        End Set
    End Property
    Public Property Mentality() As Integer
        Get
            If Me.playerData(Me.Mentality_Offset) <= 99 Then
                Return Me.playerData(Me.Mentality_Offset)
            End If
            Return (Me.playerData(Me.Mentality_Offset) - &H80)
        End Get
        Set(ByVal value As Integer)
            If Me.playerData(Me.Mentality_Offset) <= 99 Then
                Me.playerData(Me.Mentality_Offset) = CByte(value)
            Else
                Me.playerData(Me.Mentality_Offset) = CByte((value + &H80))
            End If
        End Set
    End Property
    Public Property GKSkill() As Integer
        Get
            If Me.playerData(Me.GK_Skills_Offset) <= 99 Then
                Return Me.playerData(Me.GK_Skills_Offset)
            End If
            Return (Me.playerData(Me.GK_Skills_Offset) - &H80)
        End Get
        Set(ByVal value As Integer)
            If Me.playerData(Me.GK_Skills_Offset) <= 99 Then
                Me.playerData(Me.GK_Skills_Offset) = CByte(value)
            Else
                Me.playerData(Me.GK_Skills_Offset) = CByte((value + &H80))
            End If
        End Set
    End Property
    ''' <summary>
    ''' The Mod 64 has no effect once Mod 8 follows, so the level is the low three bits plus 1, from
    ''' 1 to 8. Example: byte 45 (0x2D) gives 45 Mod 8 = 5, which returns 6.
    ''' </summary>
    Public Property ConditionFitness() As Integer
        Get
            Dim temp = (playerData(Condition_Fitness_Offset) Mod &H40) 'take first 6 bits
            Dim temp2 = temp Mod &H8

            Return temp2 + 1
        End Get
        Set
            Dim temp = (playerData(Condition_Fitness_Offset) Mod &H40) 'take first 6 bits
            Dim temp2 = temp Mod &H8

            ' Setting 3 on byte 45 gives 45 - 5 + 2 = 42; bits 3 and up stay as they were as long
            ' as the value lies between 1 and 8.
            playerData(Condition_Fitness_Offset) -= (temp2) * 1
            playerData(Condition_Fitness_Offset) += (value - 1) * 1
        End Set
    End Property

    ''' <summary>
    ''' Bits 3 to 5 hold the level minus 1, because Mod 64 drops the top two bits and \ 8 drops the
    ''' low three. Example: byte 237 (0xED) gives 237 Mod 64 = 45, then 45 \ 8 = 5, which returns 6.
    ''' </summary>
    Public Property WeakFootAcc() As Integer
        Get
            Dim temp = (playerData(Weak_Foot_Accuracy_Offset) Mod &H40) 'take first 6 bits
            Dim temp2 = temp \ 8 '\ means division without remainder

            Return temp2 + 1
        End Get
        Set
            Dim temp = (playerData(Weak_Foot_Accuracy_Offset) Mod &H40) 'take first 6 bits
            Dim temp2 = temp \ 8

            ' Multiplying by 8 puts the field back at bit 3, so only bits 3 to 5 change: setting 2
            ' on byte 237 gives 237 - 40 + 8 = 205.
            playerData(Weak_Foot_Accuracy_Offset) -= (temp2) * 8
            playerData(Weak_Foot_Accuracy_Offset) += (value - 1) * 8
        End Set
    End Property
    ''' <summary>
    ''' Same bits 3 to 5 layout as WeakFootAcc on its own offset, so levels run from 1 to 8.
    ''' </summary>
    Public Property WeakFootFreq() As Integer
        Get
            Dim temp = (playerData(Weak_Foot_Frequence_Offset) Mod &H40) 'take first 6 bits
            Dim temp2 = temp \ 8 '\ means division without remainder

            Return temp2 + 1
        End Get
        Set
            Dim temp = (playerData(Weak_Foot_Frequence_Offset) Mod &H40) 'take first 6 bits
            Dim temp2 = temp \ 8

            ' Setting 8 on byte 5 gives 5 - 0 + 56 = 61; a value above 8 reaches bit 6, outside
            ' this field.
            playerData(Weak_Foot_Frequence_Offset) -= (temp2) * 8
            playerData(Weak_Foot_Frequence_Offset) += (value - 1) * 8
        End Set
    End Property
    ''' <summary>
    ''' The grade sits in bits 4 and 5: Mod 64 drops the top two bits and \ 16 drops the low four,
    ''' mapping 0 to C, 1 to B and 2 to A, while a field of 3 returns an empty string. Example: byte
    ''' 101 (0x65) gives 37, then 37 \ 16 = 2, which returns "A".
    ''' </summary>
    Public Property GK() As String
        Get
            Dim temp As String = ""
            Dim temp2 = playerData(GK_Offset) Mod &H40
            Select Case temp2 \ &H10

                Case 0
                    Return "C"
                Case 1
                    Return "B"
                Case 2
                    Return "A"
                Case Else
                    Return ""
            End Select
        End Get
        Set(ByVal value As String)
            ' The nine branches cover each pair of wanted grade and current field, adding or
            ' subtracting multiples of 16 so that only bits 4 and 5 move: "C" on byte 101
            ' subtracts 32, giving 69. When the field holds 3, or the value is none of "A", "B" or
            ' "C", no branch runs and the byte stays as it is.
            Dim temp2 = playerData(GK_Offset) Mod &H40

            Dim temp4 = temp2 \ &H10

            If value = "C" And temp4 = 0 Then
                playerData(GK_Offset) = playerData(GK_Offset)
            ElseIf value = "C" And temp4 = 1 Then
                playerData(GK_Offset) -= &H10
            ElseIf value = "C" And temp4 = 2 Then
                playerData(GK_Offset) -= &H20
            ElseIf value = "B" And temp4 = 0 Then
                playerData(GK_Offset) += &H10
            ElseIf value = "B" And temp4 = 1 Then
                playerData(GK_Offset) = playerData(GK_Offset)
            ElseIf value = "B" And temp4 = 2 Then
                playerData(GK_Offset) -= &H10
            ElseIf value = "A" And temp4 = 0 Then
                playerData(GK_Offset) += &H20
            ElseIf value = "A" And temp4 = 1 Then
                playerData(GK_Offset) += &H10
            ElseIf value = "A" And temp4 = 2 Then
                playerData(GK_Offset) = playerData(GK_Offset)
            End If
        End Set
    End Property

    ''' <summary>
    ''' The grade is the top two bits, taken as byte \ 64: byte 154 (0x9A) gives 2, which returns
    ''' "A", and any byte from 192 up gives 3, which returns "".
    ''' </summary>
    Public Property CB() As String
        Get
            Dim temp As String = ""

            Select Case playerData(CB_Offset) \ &H40
                Case 0
                    Return "C"
                Case 1
                    Return "B"
                Case 2
                    Return "A"
                Case Else
                    Return ""
            End Select
        End Get
        Set(ByVal value As String)
            ' Steps of 64 move only bits 6 and 7: "B" on byte 154 subtracts 64, giving 90. A field
            ' of 0 means the byte is at most 63, so adding 128 for "A" stays within a byte.
            Dim temp4 = playerData(CB_Offset) \ &H40

            If value = "C" And temp4 = 0 Then
                playerData(CB_Offset) = playerData(CB_Offset)
            ElseIf value = "C" And temp4 = 1 Then
                playerData(CB_Offset) -= &H40
            ElseIf value = "C" And temp4 = 2 Then
                playerData(CB_Offset) -= &H80
            ElseIf value = "B" And temp4 = 0 Then
                playerData(CB_Offset) += &H40
            ElseIf value = "B" And temp4 = 1 Then
                playerData(CB_Offset) = playerData(CB_Offset)
            ElseIf value = "B" And temp4 = 2 Then
                playerData(CB_Offset) -= &H40
            ElseIf value = "A" And temp4 = 0 Then
                playerData(CB_Offset) += &H80
            ElseIf value = "A" And temp4 = 1 Then
                playerData(CB_Offset) += &H40
            ElseIf value = "A" And temp4 = 2 Then
                playerData(CB_Offset) = playerData(CB_Offset)
            End If
        End Set
    End Property

    ''' <summary>
    ''' The grade sits in bits 2 and 3: Mod 64 and Mod 16 keep the low four bits, and \ 4 drops bits
    ''' 0 and 1. Example: byte 57 (0x39) gives 57 Mod 16 = 9, then 9 \ 4 = 2, which returns "A".
    ''' </summary>
    Public Property RB() As String
        Get
            Dim temp As String = ""
            Dim temp1 = playerData(RB_Offset) Mod &H40

            Dim temp2 = temp1 Mod &H10
            Select Case temp2 \ &H4
                Case 0
                    Return "C"
                Case 1
                    Return "B"
                Case 2
                    Return "A"
                Case Else
                    Return ""
            End Select
        End Get
        Set(ByVal value As String)
            Dim temp1 = playerData(RB_Offset) Mod &H40

            Dim temp2 = temp1 Mod &H10
            Dim temp4 = temp2 \ &H4

            ' Changes go in steps of 4, so "B" on byte 57 gives 53 and the other six bits stay
            ' unchanged.
            If value = "C" And temp4 = 0 Then
                playerData(RB_Offset) = playerData(RB_Offset)
            ElseIf value = "C" And temp4 = 1 Then
                playerData(RB_Offset) -= &H4
            ElseIf value = "C" And temp4 = 2 Then
                playerData(RB_Offset) -= &H8
            ElseIf value = "B" And temp4 = 0 Then
                playerData(RB_Offset) += &H4
            ElseIf value = "B" And temp4 = 1 Then
                playerData(RB_Offset) = playerData(RB_Offset)
            ElseIf value = "B" And temp4 = 2 Then
                playerData(RB_Offset) -= &H4
            ElseIf value = "A" And temp4 = 0 Then
                playerData(RB_Offset) += &H8
            ElseIf value = "A" And temp4 = 1 Then
                playerData(RB_Offset) += &H4
            ElseIf value = "A" And temp4 = 2 Then
                playerData(RB_Offset) = playerData(RB_Offset)
            End If
        End Set
    End Property
    ''' <summary>
    ''' Byte 62 (0x3E) gives 62 Mod 4 = 2, which returns "A"; low bits of 3 return an empty string.
    ''' </summary>
    Public Property LB() As String
        Get
            Dim temp As String = ""
            Dim temp1 = playerData(LB_Offset) Mod &H40

            Dim temp2 = temp1 Mod &H10
            ' The Mod chain leaves the low two bits, which hold the grade.
            Select Case temp2 Mod &H4
                Case 0
                    Return "C"
                Case 1
                    Return "B"
                Case 2
                    Return "A"
                Case Else
                    Return ""
            End Select
        End Get
        Set(ByVal value As String)
            Dim temp1 = playerData(LB_Offset) Mod &H40

            Dim temp2 = temp1 Mod &H10
            Dim temp4 = temp2 Mod &H4

            ' Steps of 1 move only the low two bits: "C" on byte 62 subtracts 2, giving 60.
            If value = "C" And temp4 = 0 Then
                playerData(LB_Offset) = playerData(LB_Offset)
            ElseIf value = "C" And temp4 = 1 Then
                playerData(LB_Offset) -= 1
            ElseIf value = "C" And temp4 = 2 Then
                playerData(LB_Offset) -= 2
            ElseIf value = "B" And temp4 = 0 Then
                playerData(LB_Offset) += 1
            ElseIf value = "B" And temp4 = 1 Then
                playerData(LB_Offset) = playerData(LB_Offset)
            ElseIf value = "B" And temp4 = 2 Then
                playerData(LB_Offset) -= 1
            ElseIf value = "A" And temp4 = 0 Then
                playerData(LB_Offset) += 2
            ElseIf value = "A" And temp4 = 1 Then
                playerData(LB_Offset) += 1
            ElseIf value = "A" And temp4 = 2 Then
                playerData(LB_Offset) = playerData(LB_Offset)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same top-two-bit layout as CB on its own offset: byte 70 gives 70 \ 64 = 1, which returns
    ''' "B".
    ''' </summary>
    Public Property DMF() As String
        Get
            Dim temp As String = ""
            Select Case playerData(DMF_Offset) \ &H40
                Case 0
                    Return "C"
                Case 1
                    Return "B"
                Case 2
                    Return "A"
                Case Else
                    Return ""
            End Select
        End Get
        Set(ByVal value As String)
            Dim temp4 = playerData(DMF_Offset) \ &H40

            ' Setting "A" on byte 70 adds 64, giving 134; a byte of 192 or more has field 3 and
            ' matches no branch.
            If value = "C" And temp4 = 0 Then
                playerData(DMF_Offset) = playerData(DMF_Offset)
            ElseIf value = "C" And temp4 = 1 Then
                playerData(DMF_Offset) -= &H40
            ElseIf value = "C" And temp4 = 2 Then
                playerData(DMF_Offset) -= &H80
            ElseIf value = "B" And temp4 = 0 Then
                playerData(DMF_Offset) += &H40
            ElseIf value = "B" And temp4 = 1 Then
                playerData(DMF_Offset) = playerData(DMF_Offset)
            ElseIf value = "B" And temp4 = 2 Then
                playerData(DMF_Offset) -= &H40
            ElseIf value = "A" And temp4 = 0 Then
                playerData(DMF_Offset) += &H80
            ElseIf value = "A" And temp4 = 1 Then
                playerData(DMF_Offset) += &H40
            ElseIf value = "A" And temp4 = 2 Then
                playerData(DMF_Offset) = playerData(DMF_Offset)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Byte 65 (0x41) keeps 1 after the Mod chain, which returns "B".
    ''' </summary>
    Public Property CMF() As String
        Get
            Dim temp As String = ""
            Dim temp1 = playerData(CMF_Offset) Mod &H40

            Dim temp2 = temp1 Mod &H10
            ' Same reading as LB, using the low two bits of the byte.
            Select Case temp2 Mod &H4
                Case 0
                    Return "C"
                Case 1
                    Return "B"
                Case 2
                    Return "A"
                Case Else
                    Return ""
            End Select
        End Get
        Set(ByVal value As String)
            Dim temp1 = playerData(CMF_Offset) Mod &H40

            Dim temp2 = temp1 Mod &H10
            Dim temp4 = temp2 Mod &H4

            ' "A" on byte 65 adds 1, giving 66, and bits 2 to 7 stay unchanged.
            If value = "C" And temp4 = 0 Then
                playerData(CMF_Offset) = playerData(CMF_Offset)
            ElseIf value = "C" And temp4 = 1 Then
                playerData(CMF_Offset) -= 1
            ElseIf value = "C" And temp4 = 2 Then
                playerData(CMF_Offset) -= 2
            ElseIf value = "B" And temp4 = 0 Then
                playerData(CMF_Offset) += 1
            ElseIf value = "B" And temp4 = 1 Then
                playerData(CMF_Offset) = playerData(CMF_Offset)
            ElseIf value = "B" And temp4 = 2 Then
                playerData(CMF_Offset) -= 1
            ElseIf value = "A" And temp4 = 0 Then
                playerData(CMF_Offset) += 2
            ElseIf value = "A" And temp4 = 1 Then
                playerData(CMF_Offset) += 1
            ElseIf value = "A" And temp4 = 2 Then
                playerData(CMF_Offset) = playerData(CMF_Offset)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same bits 4 and 5 layout as GK: byte 31 (0x1F) gives 31 \ 16 = 1, which returns "B".
    ''' </summary>
    Public Property RMF() As String
        Get
            Dim temp As String = ""
            Dim temp1 = playerData(RMF_Offset) Mod &H40
            Select Case temp1 \ &H10
                Case 0
                    Return "C"
                Case 1
                    Return "B"
                Case 2
                    Return "A"
                Case Else
                    Return ""
            End Select
        End Get
        Set(ByVal value As String)
            ' One expression does both getter steps, giving the same 0 to 3 field as the getter.
            Dim temp4 = (playerData(RMF_Offset) Mod &H40) \ &H10

            If value = "C" And temp4 = 0 Then
                playerData(RMF_Offset) = playerData(RMF_Offset)
            ElseIf value = "C" And temp4 = 1 Then
                playerData(RMF_Offset) -= &H10
            ElseIf value = "C" And temp4 = 2 Then
                playerData(RMF_Offset) -= &H20
            ElseIf value = "B" And temp4 = 0 Then
                playerData(RMF_Offset) += &H10
            ElseIf value = "B" And temp4 = 1 Then
                playerData(RMF_Offset) = playerData(RMF_Offset)
            ElseIf value = "B" And temp4 = 2 Then
                playerData(RMF_Offset) -= &H10
            ElseIf value = "A" And temp4 = 0 Then
                playerData(RMF_Offset) += &H20
            ElseIf value = "A" And temp4 = 1 Then
                playerData(RMF_Offset) += &H10
            ElseIf value = "A" And temp4 = 2 Then
                playerData(RMF_Offset) = playerData(RMF_Offset)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same bits 2 and 3 layout as RB: byte 6 gives 6 \ 4 = 1, which returns "B".
    ''' </summary>
    Public Property LMF() As String
        Get
            Dim temp As String = ""
            Dim temp1 = playerData(LMF_Offset) Mod &H40

            Dim temp2 = temp1 Mod &H10
            Select Case temp2 \ &H4
                Case 0
                    Return "C"
                Case 1
                    Return "B"
                Case 2
                    Return "A"
                Case Else
                    Return ""
            End Select
        End Get
        Set(ByVal value As String)
            Dim temp1 = playerData(LMF_Offset) Mod &H40

            Dim temp2 = temp1 Mod &H10
            Dim temp4 = temp2 \ &H4

            ' The parentheses only group the tests; And on two Booleans gives the same result as
            ' the unbracketed tests in RB, with the same steps of 4.
            If (value = "C") And (temp4 = 0) Then
                playerData(LMF_Offset) = playerData(LMF_Offset)
            ElseIf (value = "C") And (temp4 = 1) Then
                playerData(LMF_Offset) -= &H4
            ElseIf (value = "C") And (temp4 = 2) Then
                playerData(LMF_Offset) -= &H8
            ElseIf (value = "B") And (temp4 = 0) Then
                playerData(LMF_Offset) += &H4
            ElseIf (value = "B") And (temp4 = 1) Then
                playerData(LMF_Offset) = playerData(LMF_Offset)
            ElseIf (value = "B") And (temp4 = 2) Then
                playerData(LMF_Offset) -= &H4
            ElseIf (value = "A") And (temp4 = 0) Then
                playerData(LMF_Offset) += &H8
            ElseIf (value = "A") And (temp4 = 1) Then
                playerData(LMF_Offset) += &H4
            ElseIf (value = "A") And (temp4 = 2) Then
                playerData(LMF_Offset) = playerData(LMF_Offset)
            End If
        End Set
    End Property
End Class
