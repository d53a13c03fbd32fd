Partial Public Class Player144

#Region "Properties"

#Region "Player"

    ''' <summary>
    ''' Bit 7 (value 128). Every flag property follows the same pattern. The getter isolates one bit
    ''' with integer division and Mod. The setter adds or subtracts that bit's value only when its
    ''' current state differs from the requested one.
    ''' </summary>
    Public Property P18 As Boolean
        Get
            ' A byte is 0..255, so byte \ 128 is 0 or 1, which is exactly bit 7. Example: 165 \
            ' 128 = 1 (set), 100 \ 128 = 0 (clear).
            Return (playerData(P18_Offset) \ 128) > 0
        End Get
        Set(value As Boolean)
            ' Status is 0 or 1, because no byte divided by 128 can exceed 1. It is read once
            ' before any write, so the branch below depends on the byte as it was when the setter
            ' was entered.
            Dim Status As Integer = playerData(P18_Offset) \ 128
            ' The state check keeps the byte in range and makes repeated assignments harmless. 128
            ' is added only when bit 7 is clear (at most 127 + 128 = 255) and subtracted only when
            ' it is set (at least 128 - 128 = 0). Assigning True twice without the check would
            ' push the value past 255, and the narrowing back to Byte would throw
            ' OverflowException under Visual Basic's default overflow checking.
            If value = True And Status < 1 Then
                ' Example: 37 (bit 7 clear) becomes 165 on True. The low seven bits still hold 37,
                ' because 128 lands only on the empty bit 7.
                playerData(P18_Offset) += 128
            ElseIf value = False And Status > 0 Then
                ' Example: 165 becomes 37 on False, which leaves bits 0 through 6 as they were.
                playerData(P18_Offset) -= 128
            End If
        End Set
    End Property

#End Region

#End Region

#Region "S"
    ''' <summary>
    ''' Bit 0 (value 1) of the byte at S01_Offset. It uses the same read, compare and adjust steps
    ''' as P18, with a step of 1 instead of 128.
    ''' </summary>
    Public Property S01 As Boolean
        Get
            ' Each Mod by a smaller power of two keeps fewer low bits, so this chain equals byte
            ' Mod 2, which is bit 0 alone. Example: 165 Mod 2 = 1, so the flag is set.
            Return (playerData(S01_Offset) Mod 128 Mod 64 Mod 32 Mod 16 Mod 8 Mod 4 Mod 2) > 0
        End Get
        Set(value As Boolean)
            ' Status can only be 0 or 1, since byte Mod 2 has no other result.
            Dim Status As Integer = playerData(S01_Offset) Mod 128 Mod 64 Mod 32 Mod 16 Mod 8 Mod 4 Mod 2
            ' The condition uses And, not AndAlso, so both comparisons are always evaluated.
            ' Neither comparison has side effects, so the chosen branch is the same either way.
            If value = True And Status < 1 Then
                ' Adding 1 here relies on bit 0 being clear. Adding it to a set bit would carry
                ' into bit 1 and change whatever flag lives there.
                playerData(S01_Offset) += 1
            ElseIf value = False And Status > 0 Then
                ' Example: 165 becomes 164 on False. Bits 1 to 7 keep their values because 1 is
                ' subtracted only while bit 0 is set.
                playerData(S01_Offset) -= 1
            End If
        End Set
    End Property

    ''' <summary>
    ''' Bit 1 (value 2) of the byte at S02_Offset.
    ''' </summary>
    Public Property S02 As Boolean
        Get
            ' The chain reduces to (byte Mod 4) \ 2, which isolates bit 1 (value 2). Example: 165
            ' Mod 4 = 1 and 1 \ 2 = 0, so clear; 166 Mod 4 = 2 and 2 \ 2 = 1, so set.
            Return (playerData(S02_Offset) Mod 128 Mod 64 Mod 32 Mod 16 Mod 8 Mod 4) \ 2 > 0
        End Get
        Set(value As Boolean)
            ' Tracing the setter on 165: Status = (165 Mod 4) \ 2 = 0, so True adds 2 and gives
            ' 167. The getter then reads (167 Mod 4) \ 2 = 1.
            Dim Status As Integer = (playerData(S02_Offset) Mod 128 Mod 64 Mod 32 Mod 16 Mod 8 Mod 4) \ 2
            If value = True And Status < 1 Then
                ' As with bit 0, adding 2 only while bit 1 is clear prevents a carry into bit 2.
                ' Subtracting only while it is set prevents a borrow from higher bits.
                playerData(S02_Offset) += 2
            ElseIf value = False And Status > 0 Then
                playerData(S02_Offset) -= 2
            End If
        End Set
    End Property

    ''' <summary>
    ''' Bit 7 of the byte at S03_Offset, handled exactly like P18.
    ''' </summary>
    Public Property S03 As Boolean
        Get
            Return (playerData(S03_Offset) \ 128) > 0
        End Get
        Set(value As Boolean)
            ' Example: 200 \ 128 = 1, so False subtracts 128 and leaves 72; a second False sees
            ' Status 0 and does nothing.
            Dim Status As Integer = playerData(S03_Offset) \ 128
            If value = True And Status < 1 Then
                playerData(S03_Offset) += 128
            ElseIf value = False And Status > 0 Then
                playerData(S03_Offset) -= 128
            End If
        End Set
    End Property

    ''' <summary>
    ''' Bit 7 of the byte at S04_Offset, with the same arithmetic as P18.
    ''' </summary>
    Public Property S04 As Boolean
        Get
            Return (playerData(S04_Offset) \ 128) > 0
        End Get
        Set(value As Boolean)
            Dim Status As Integer = playerData(S04_Offset) \ 128
            If value = True And Status < 1 Then
                playerData(S04_Offset) += 128
            ElseIf value = False And Status > 0 Then
                playerData(S04_Offset) -= 128
            End If
        End Set
    End Property


    ''' <summary>
    ''' Bit 0 of the byte at S05_Offset. S14_Cruyff_Turn writes bit 5 of this same byte, so both
    ''' setters change one element and each must touch only its own bit.
    ''' </summary>
    Public Property S05 As Boolean
        Get
            Return (playerData(S05_Offset) Mod 128 Mod 64 Mod 32 Mod 16 Mod 8 Mod 4 Mod 2) > 0
        End Get
        Set(value As Boolean)
            Dim Status As Integer = (playerData(S05_Offset) Mod 128 Mod 64 Mod 32 Mod 16 Mod 8 Mod 4 Mod 2)
            If value = True And Status < 1 Then
                ' Example with bit 5 already set by S14_Cruyff_Turn: 32 becomes 33, and bit 5
                ' still reads (33 Mod 64) \ 32 = 1.
                playerData(S05_Offset) += 1
            ElseIf value = False And Status > 0 Then
                playerData(S05_Offset) -= 1
            End If
        End Set
    End Property

    ''' <summary>
    ''' Bit 1 of the byte at S06_Offset. S15_Classical_Roulette stores bit 2 in the same byte.
    ''' </summary>
    Public Property S06 As Boolean
        Get
            Return ((playerData(S06_Offset) Mod 128 Mod 64 Mod 32 Mod 16 Mod 8 Mod 4) \ 2) > 0
        End Get
        Set(value As Boolean)
            Dim Status As Integer = (playerData(S06_Offset) Mod 128 Mod 64 Mod 32 Mod 16 Mod 8 Mod 4) \ 2
            If value = True And Status < 1 Then
                ' Example: 4 (bit 2 set by S15_Classical_Roulette) becomes 6. This flag then reads
                ' (6 Mod 4) \ 2 = 1, and the other reads (6 Mod 8) \ 4 = 1.
                playerData(S06_Offset) += 2
            ElseIf value = False And Status > 0 Then
                playerData(S06_Offset) -= 2
            End If
        End Set
    End Property

    Public Property S07 As Boolean
        Get
            ' Reduces to (byte Mod 16) \ 8, which isolates bit 3 (value 8). Example: 200 Mod 16 =
            ' 8 and 8 \ 8 = 1, so set.
            Return ((playerData(S07_Offset) Mod 128 Mod 64 Mod 32 Mod 16) \ 8) > 0
        End Get
        Set(value As Boolean)
            ' Example: 165 Mod 16 = 5 and 5 \ 8 = 0, so True adds 8 and gives 173. The getter then
            ' reads (173 Mod 16) \ 8 = 1.
            Dim Status As Integer = (playerData(S07_Offset) Mod 128 Mod 64 Mod 32 Mod 16) \ 8
            If value = True And Status < 1 Then
                playerData(S07_Offset) += 8
            ElseIf value = False And Status > 0 Then
                playerData(S07_Offset) -= 8
            End If
        End Set
    End Property

    ''' <summary>
    ''' Bit 7 of the byte at S08_Offset. S17_FlipFlap keeps bit 6 of this byte.
    ''' </summary>
    Public Property S08 As Boolean
        Get
            Return (playerData(S08_Offset) \ 128) > 0
        End Get
        Set(value As Boolean)
            Dim Status As Integer = playerData(S08_Offset) \ 128
            If value = True And Status < 1 Then
                ' Example: 64 (bit 6 set by S17_FlipFlap) becomes 192. The getter reads 192 \ 128
                ' = 1, and bit 6 is unchanged.
                playerData(S08_Offset) += 128
            ElseIf value = False And Status > 0 Then
                playerData(S08_Offset) -= 128
            End If
        End Set
    End Property

    ''' <summary>
    ''' Bit 2 of the byte at S09_Offset. S18_CR7 uses bit 6 of the same byte.
    ''' </summary>
    Public Property S09 As Boolean
        Get
            ' Reduces to (byte Mod 8) \ 4, which isolates bit 2 (value 4). Example: 165 Mod 8 = 5
            ' and 5 \ 4 = 1, so set.
            Return ((playerData(S09_Offset) Mod 128 Mod 64 Mod 32 Mod 16 Mod 8) \ 4) > 0
        End Get
        Set(value As Boolean)
            Dim Status As Integer = (playerData(S09_Offset) Mod 128 Mod 64 Mod 32 Mod 16 Mod 8) \ 4
            If value = True And Status < 1 Then
                playerData(S09_Offset) += 4
            ElseIf value = False And Status > 0 Then
                ' Example: 165 becomes 161 on False, and (161 Mod 8) \ 4 = 0.
                playerData(S09_Offset) -= 4
            End If
        End Set
    End Property

    ''' <summary>
    ''' Bit 6 of the byte at S10_Offset. S19_Special_Step_Over uses bit 0 of the same byte.
    ''' </summary>
    Public Property S10 As Boolean
        Get
            ' (byte Mod 128) \ 64 isolates bit 6 (value 64). The Mod drops bit 7, so a set bit 7
            ' cannot make the quotient nonzero. Example: 192 Mod 128 = 64, so set; 128 Mod 128 =
            ' 0, so clear.
            Return ((playerData(S10_Offset) Mod 128) \ 64) > 0
        End Get
        Set(value As Boolean)
            Dim Status As Integer = (playerData(S10_Offset) Mod 128) \ 64
            If value = True And Status < 1 Then
                playerData(S10_Offset) += 64
            ElseIf value = False And Status > 0 Then
                ' Example: 192 becomes 128 on False. Bit 7 stays set, and the getter reads (128
                ' Mod 128) \ 64 = 0.
                playerData(S10_Offset) -= 64
            End If
        End Set
    End Property

    ''' <summary>
    ''' Bit 1 of the byte at S11_Offset, with the same arithmetic as S02.
    ''' </summary>
    Public Property S11 As Boolean
        Get
            Return ((playerData(S11_Offset) Mod 128 Mod 64 Mod 32 Mod 16 Mod 8 Mod 4) \ 2) > 0
        End Get
        Set(value As Boolean)
            Dim Status As Integer = (playerData(S11_Offset) Mod 128 Mod 64 Mod 32 Mod 16 Mod 8 Mod 4) \ 2
            If value = True And Status < 1 Then
                playerData(S11_Offset) += 2
            ElseIf value = False And Status > 0 Then
                playerData(S11_Offset) -= 2
            End If
        End Set
    End Property

    ''' <summary>
    ''' Bit 0 of the byte at S12_Offset, with the same arithmetic as S01. The doubled parentheses do
    ''' not change the value.
    ''' </summary>
    Public Property S12 As Boolean
        Get
            Return ((playerData(S12_Offset) Mod 128 Mod 64 Mod 32 Mod 16 Mod 8 Mod 4 Mod 2)) > 0
        End Get
        Set(value As Boolean)
            Dim Status As Integer = (playerData(S12_Offset) Mod 128 Mod 64 Mod 32 Mod 16 Mod 8 Mod 4 Mod 2)
            If value = True And Status < 1 Then
                playerData(S12_Offset) += 1
            ElseIf value = False And Status > 0 Then
                playerData(S12_Offset) -= 1
            End If
        End Set
    End Property

    ''' <summary>
    ''' Bit 4 (value 16) of the byte at S13_Offset.
    ''' </summary>
    Public Property S13 As Boolean
        Get
            ' Reduces to (byte Mod 32) \ 16, which isolates bit 4 (value 16). Example: 165 Mod 32
            ' = 5, so clear; 176 Mod 32 = 16, so set.
            Return ((playerData(S13_Offset) Mod 128 Mod 64 Mod 32) \ 16) > 0
        End Get
        Set(value As Boolean)
            Dim Status As Integer = (playerData(S13_Offset) Mod 128 Mod 64 Mod 32) \ 16
            If value = True And Status < 1 Then
                ' Example: 165 Mod 32 = 5, so Status is 0 and True adds 16, giving 181. The getter
                ' then reads (181 Mod 32) \ 16 = 1.
                playerData(S13_Offset) += 16
            ElseIf value = False And Status > 0 Then
                playerData(S13_Offset) -= 16
            End If
        End Set
    End Property

    ''' <summary>
    ''' This S14 reads S14_Offset, not the S05_Offset byte that S14_Cruyff_Turn uses, so the shared
    ''' number in the two names does not link them.
    ''' </summary>
    Public Property S14 As Boolean
        Get
            ' Same bit 4 rule as S13, applied to the byte at S14_Offset.
            Return ((playerData(S14_Offset) Mod 128 Mod 64 Mod 32) \ 16) > 0
        End Get
        Set(value As Boolean)
            Dim Status As Integer = (playerData(S14_Offset) Mod 128 Mod 64 Mod 32) \ 16
            If value = True And Status < 1 Then
                ' Example: 176 already has bit 4 set ((176 Mod 32) \ 16 = 1), so True changes
                ' nothing and the byte stays 176.
                playerData(S14_Offset) += 16
            ElseIf value = False And Status > 0 Then
                playerData(S14_Offset) -= 16
            End If
        End Set
    End Property

    ''' <summary>
    ''' S15 through S23 each test bit 7 of the byte at their own named offset, with the same
    ''' arithmetic as P18.
    ''' </summary>
    Public Property S15 As Boolean
        Get
            Return (playerData(S15_Offset) \ 128) > 0
        End Get
        Set(value As Boolean)
            Dim Status As Integer = playerData(S15_Offset) \ 128
            If value = True And Status < 1 Then
                playerData(S15_Offset) += 128
            ElseIf value = False And Status > 0 Then
                playerData(S15_Offset) -= 128
            End If
        End Set
    End Property

    Public Property S16 As Boolean
        Get
            Return (playerData(S16_Offset) \ 128) > 0
        End Get
        Set(value As Boolean)
            Dim Status As Integer = playerData(S16_Offset) \ 128
            If value = True And Status < 1 Then
                playerData(S16_Offset) += 128
            ElseIf value = False And Status > 0 Then
                playerData(S16_Offset) -= 128
            End If
        End Set
    End Property

    Public Property S17 As Boolean
        Get
            Return (playerData(S17_Offset) \ 128) > 0
        End Get
        Set(value As Boolean)
            Dim Status As Integer = playerData(S17_Offset) \ 128
            If value = True And Status < 1 Then
                ' Example: 0 becomes 128 on True. A second True sees Status 1 and leaves 128 as it
                ' is.
                playerData(S17_Offset) += 128
            ElseIf value = False And Status > 0 Then
                playerData(S17_Offset) -= 128
            End If
        End Set
    End Property

    Public Property S18 As Boolean
        Get
            Return (playerData(S18_Offset) \ 128) > 0
        End Get
        Set(value As Boolean)
            Dim Status As Integer = playerData(S18_Offset) \ 128
            If value = True And Status < 1 Then
                playerData(S18_Offset) += 128
            ElseIf value = False And Status > 0 Then
                playerData(S18_Offset) -= 128
            End If
        End Set
    End Property

    Public Property S19 As Boolean
        Get
            Return (playerData(S19_Offset) \ 128) > 0
        End Get
        Set(value As Boolean)
            Dim Status As Integer = playerData(S19_Offset) \ 128
            If value = True And Status < 1 Then
                playerData(S19_Offset) += 128
            ElseIf value = False And Status > 0 Then
                ' Example: 255 becomes 127 on False, which clears only bit 7.
                playerData(S19_Offset) -= 128
            End If
        End Set
    End Property

    Public Property S20 As Boolean
        Get
            Return (playerData(S20_Offset) \ 128) > 0
        End Get
        Set(value As Boolean)
            Dim Status As Integer = playerData(S20_Offset) \ 128
            If value = True And Status < 1 Then
                playerData(S20_Offset) += 128
            ElseIf value = False And Status > 0 Then
                playerData(S20_Offset) -= 128
            End If
        End Set
    End Property

    Public Property S21 As Boolean
        Get
            Return (playerData(S21_Offset) \ 128) > 0
        End Get
        Set(value As Boolean)
            Dim Status As Integer = playerData(S21_Offset) \ 128
            If value = True And Status < 1 Then
                ' Adding 128 only when Status is 0 keeps the result at or below 255, since the
                ' byte was at most 127 beforehand.
                playerData(S21_Offset) += 128
            ElseIf value = False And Status > 0 Then
                playerData(S21_Offset) -= 128
            End If
        End Set
    End Property

    Public Property S22 As Boolean
        Get
            Return (playerData(S22_Offset) \ 128) > 0
        End Get
        Set(value As Boolean)
            Dim Status As Integer = playerData(S22_Offset) \ 128
            If value = True And Status < 1 Then
                playerData(S22_Offset) += 128
            ElseIf value = False And Status > 0 Then
                playerData(S22_Offset) -= 128
            End If
        End Set
    End Property

    Public Property S23 As Boolean
        Get
            Return (playerData(S23_Offset) \ 128) > 0
        End Get
        Set(value As Boolean)
            Dim Status As Integer = playerData(S23_Offset) \ 128
            If value = True And Status < 1 Then
                ' Example: 90 becomes 218 on True, and 218 \ 128 = 1 on the next read.
                playerData(S23_Offset) += 128
            ElseIf value = False And Status > 0 Then
                playerData(S23_Offset) -= 128
            End If
        End Set
    End Property

    ''' <summary>
    ''' Bit 2 of the byte at S24_Offset. Example: (3 Mod 8) \ 4 = 0, so True adds 4 and gives 7.
    ''' </summary>
    Public Property S24 As Boolean
        Get
            Return ((playerData(S24_Offset) Mod 128 Mod 64 Mod 32 Mod 16 Mod 8) \ 4) > 0
        End Get
        Set(value As Boolean)
            Dim Status As Integer = (playerData(S24_Offset) Mod 128 Mod 64 Mod 32 Mod 16 Mod 8) \ 4
            If value = True And Status < 1 Then
                playerData(S24_Offset) += 4
            ElseIf value = False And Status > 0 Then
                playerData(S24_Offset) -= 4
            End If
        End Set
    End Property

    ''' <summary>
    ''' Bit 3 of the byte at S25_Offset. Example: (7 Mod 16) \ 8 = 0, so True adds 8 and gives 15.
    ''' </summary>
    Public Property S25 As Boolean
        Get
            Return ((playerData(S25_Offset) Mod 128 Mod 64 Mod 32 Mod 16) \ 8) > 0
        End Get
        Set(value As Boolean)
            Dim Status As Integer = (playerData(S25_Offset) Mod 128 Mod 64 Mod 32 Mod 16) \ 8
            If value = True And Status < 1 Then
                playerData(S25_Offset) += 8
            ElseIf value = False And Status > 0 Then
                playerData(S25_Offset) -= 8
            End If
        End Set
    End Property

    ''' <summary>
    ''' Bit 4 of the byte at S26_Offset. Example: (15 Mod 32) \ 16 = 0, so True adds 16 and gives
    ''' 31.
    ''' </summary>
    Public Property S26 As Boolean
        Get
            Return ((playerData(S26_Offset) Mod 128 Mod 64 Mod 32) \ 16) > 0
        End Get
        Set(value As Boolean)
            Dim Status As Integer = (playerData(S26_Offset) Mod 128 Mod 64 Mod 32) \ 16
            If value = True And Status < 1 Then
                playerData(S26_Offset) += 16
            ElseIf value = False And Status > 0 Then
                playerData(S26_Offset) -= 16
            End If
        End Set
    End Property

#End Region

#Region "Personnality"
    ''' <summary>
    ''' Bit 7 of the byte at Centre_Offset. The setter's parameter is declared ByVal Value, which
    ''' behaves the same as the other setters' value.
    ''' </summary>
    Public Property Centre As Boolean
        Get
            Dim T As Integer
            ' Same bit 7 test as the other flags, written with an explicit branch. T is 0 or 1 for
            ' any byte.
            T = playerData(Centre_Offset) \ 128
            If T > 0 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal Value As Boolean)
            Dim Status As Integer = playerData(Centre_Offset) \ 128
            If Value = True And Status < 1 Then
                playerData(Centre_Offset) += 128
            ElseIf Value = False And Status > 0 Then
                playerData(Centre_Offset) -= 128
            End If
        End Set
    End Property

    ''' <summary>
    ''' Dribbling and the flags after it, up to Side, each read and write bit 7 of the byte at their
    ''' own offset, as P18 does.
    ''' </summary>
    Public Property Dribbling As Boolean
        Get
            Return (playerData(Dribbling_Offset) \ 128) > 0
        End Get
        Set(value As Boolean)
            Dim Status As Integer = playerData(Dribbling_Offset) \ 128
            If value = True And Status < 1 Then
                ' Example: 5 becomes 133 on True, and the low bits still read 5.
                playerData(Dribbling_Offset) += 128
            ElseIf value = False And Status > 0 Then
                playerData(Dribbling_Offset) -= 128
            End If
        End Set
    End Property

    Public Property TacticalDribbling As Boolean
        Get
            Return (playerData(Tactical_Dribbling_Offset) \ 128) > 0
        End Get
        Set(value As Boolean)
            Dim Status As Integer = playerData(Tactical_Dribbling_Offset) \ 128
            If value = True And Status < 1 Then
                playerData(Tactical_Dribbling_Offset) += 128
            ElseIf value = False And Status > 0 Then
                playerData(Tactical_Dribbling_Offset) -= 128
            End If
        End Set
    End Property

    Public Property Positionning As Boolean
        Get
            Return (playerData(Positionning_Offset) \ 128) > 0
        End Get
        Set(value As Boolean)
            Dim Status As Integer = playerData(Positionning_Offset) \ 128
            If value = True And Status < 1 Then
                playerData(Positionning_Offset) += 128
            ElseIf value = False And Status > 0 Then
                playerData(Positionning_Offset) -= 128
            End If
        End Set
    End Property

    Public Property Playmaking As Boolean
        Get
            Return (playerData(Playmaking_Offset) \ 128) > 0
        End Get
        Set(value As Boolean)
            Dim Status As Integer = playerData(Playmaking_Offset) \ 128
            If value = True And Status < 1 Then
                ' Subtracting 128 only while Status is 1 keeps the byte at or above 0, because it
                ' was at least 128 beforehand.
                playerData(Playmaking_Offset) += 128
            ElseIf value = False And Status > 0 Then
                playerData(Playmaking_Offset) -= 128
            End If
        End Set
    End Property

    Public Property Scoring As Boolean
        Get
            Return (playerData(Scoring_Offset) \ 128) > 0
        End Get
        Set(value As Boolean)
            Dim Status As Integer = playerData(Scoring_Offset) \ 128
            If value = True And Status < 1 Then
                playerData(Scoring_Offset) += 128
            ElseIf value = False And Status > 0 Then
                playerData(Scoring_Offset) -= 128
            End If
        End Set
    End Property

    Public Property PostPlayer As Boolean
        Get
            Return (playerData(Post_Player_Offset) \ 128) > 0
        End Get
        Set(value As Boolean)
            Dim Status As Integer = playerData(Post_Player_Offset) \ 128
            If value = True And Status < 1 Then
                playerData(Post_Player_Offset) += 128
            ElseIf value = False And Status > 0 Then
                playerData(Post_Player_Offset) -= 128
            End If
        End Set
    End Property

    Public Property DFPositionning As Boolean
        Get
            Return (playerData(DF_Positionning_Offset) \ 128) > 0
        End Get
        Set(value As Boolean)
            Dim Status As Integer = playerData(DF_Positionning_Offset) \ 128
            If value = True And Status < 1 Then
                playerData(DF_Positionning_Offset) += 128
            ElseIf value = False And Status > 0 Then
                playerData(DF_Positionning_Offset) -= 128
            End If
        End Set
    End Property

    Public Property ShootFromDistance As Boolean
        Get
            Return (playerData(Shoot_From_Distance_Offset) \ 128) > 0
        End Get
        Set(value As Boolean)
            Dim Status As Integer = playerData(Shoot_From_Distance_Offset) \ 128
            If value = True And Status < 1 Then
                playerData(Shoot_From_Distance_Offset) += 128
            ElseIf value = False And Status > 0 Then
                playerData(Shoot_From_Distance_Offset) -= 128
            End If
        End Set
    End Property

    Public Property Side As Boolean
        Get
            Return (playerData(Side_Offset) \ 128) > 0
        End Get
        Set(value As Boolean)
            Dim Status As Integer = playerData(Side_Offset) \ 128
            If value = True And Status < 1 Then
                ' Example: 130 \ 128 = 1, so True leaves the byte at 130 and only False changes
                ' it, to 2.
                playerData(Side_Offset) += 128
            ElseIf value = False And Status > 0 Then
                playerData(Side_Offset) -= 128
            End If
        End Set
    End Property

    ''' <summary>
    ''' Bit 1 of the byte at Special_Curling_Shot_Offset.
    ''' </summary>
    Public Property Special_Curling_Shot As Boolean
        Get
            ' The chain starts at Mod 64 rather than Mod 128, but it still reduces to (byte Mod 4)
            ' \ 2, which is bit 1.
            Return ((playerData(Special_Curling_Shot_Offset) Mod 64 Mod 32 Mod 16 Mod 8 Mod 4) \ 2) > 0
        End Get
        Set(value As Boolean)
            ' The leading Mod 64 drops bits 6 and 7. Example: 194 Mod 64 = 2, which stays 2
            ' through Mod 4, and 2 \ 2 = 1, so the flag is set. False then gives 192, leaving bits
            ' 6 and 7 unchanged.
            Dim Status As Integer = (playerData(Special_Curling_Shot_Offset) Mod 64 Mod 32 Mod 16 Mod 8 Mod 4) \ 2
            If value = True And Status < 1 Then
                playerData(Special_Curling_Shot_Offset) += 2
            ElseIf value = False And Status > 0 Then
                playerData(Special_Curling_Shot_Offset) -= 2
            End If
        End Set
    End Property

#End Region


#Region "P"
    ''' <summary>
    ''' Bit 5 (value 32) of the byte at P01_Overlapping_Run_Offset.
    ''' </summary>
    Public Property P01_Overlapping_Run As Boolean
        Get
            ' Reduces to (byte Mod 64) \ 32, which isolates bit 5 (value 32). Example: 165 Mod 64
            ' = 37 and 37 \ 32 = 1, so set.
            Return ((playerData(P01_Overlapping_Run_Offset) Mod 128 Mod 64) \ 32) > 0
        End Get
        Set(value As Boolean)
            ' Example: 133 Mod 64 = 5 and 5 \ 32 = 0, so True adds 32 and gives 165.
            Dim Status As Integer = (playerData(P01_Overlapping_Run_Offset) Mod 128 Mod 64) \ 32
            If value = True And Status < 1 Then
                playerData(P01_Overlapping_Run_Offset) += 32
            ElseIf value = False And Status > 0 Then
                playerData(P01_Overlapping_Run_Offset) -= 32
            End If
        End Set
    End Property

    ''' <summary>
    ''' Bit 6 of the byte at P02_Deep_Cover_Offset.
    ''' </summary>
    Public Property P02_Deep_Cover As Boolean
        Get
            ' Bit 6 (value 64). Mod 128 discards bit 7 first, so only bit 6 decides the result.
            Return ((playerData(P02_Deep_Cover_Offset) Mod 128) \ 64) > 0
        End Get
        Set(value As Boolean)
            ' Example: 100 Mod 128 = 100 and 100 \ 64 = 1, so False subtracts 64 and gives 36.
            Dim Status As Integer = (playerData(P02_Deep_Cover_Offset) Mod 128) \ 64
            If value = True And Status < 1 Then
                playerData(P02_Deep_Cover_Offset) += 64
            ElseIf value = False And Status > 0 Then
                playerData(P02_Deep_Cover_Offset) -= 64
            End If
        End Set
    End Property
#End Region

#Region "B"

    ''' <summary>
    ''' Uses S05's byte at bit 5. S05 uses bit 0 of the same byte, so the two flags change
    ''' independently.
    ''' </summary>
    Public Property S14_Cruyff_Turn As Boolean
        Get
            ' Example: 33 Mod 128 Mod 64 = 33, and 33 \ 32 = 1, so the flag reads as set.
            Return ((playerData(S05_Offset) Mod 128 Mod 64) \ 32) > 0
        End Get
        Set(value As Boolean)
            Dim Status As Integer = (playerData(S05_Offset) Mod 128 Mod 64) \ 32
            If value = True And Status < 1 Then
                ' Example: S05's byte at 1 becomes 33, and S05 still reads 33 Mod 2 = 1.
                playerData(S05_Offset) += 32
            ElseIf value = False And Status > 0 Then
                playerData(S05_Offset) -= 32
            End If
        End Set
    End Property

    Public Property S15_Classical_Roulette As Boolean
        Get
            ' Reduces to (byte Mod 8) \ 4, which is bit 2 of S06's byte. S06 holds bit 1, so
            ' neither setter disturbs the other.
            Return ((playerData(S06_Offset) Mod 64 Mod 32 Mod 16 Mod 8) \ 4) > 0
        End Get
        Set(value As Boolean)
            ' Starting the chain at Mod 64 drops bits 6 and 7 before Mod 8, so neither can reach
            ' the quotient.
            Dim Status As Integer = (playerData(S06_Offset) Mod 64 Mod 32 Mod 16 Mod 8) \ 4
            If value = True And Status < 1 Then
                ' Example: 2 (S06 set) becomes 6, and S06 still reads (6 Mod 4) \ 2 = 1.
                playerData(S06_Offset) += 4
            ElseIf value = False And Status > 0 Then
                playerData(S06_Offset) -= 4
            End If
        End Set
    End Property


    Public Property S16_One_Footed_Roulette As Boolean
        Get
            ' Reduces to (byte Mod 16) \ 8, which is bit 3 of S07's byte. That is the same bit S07
            ' reads and writes, so setting either property changes what the other returns.
            Return ((playerData(S07_Offset) Mod 64 Mod 32 Mod 16) \ 8) > 0
        End Get
        Set(value As Boolean)
            ' Example: 8 becomes 0 on False, after which S07 also reads 0.
            Dim Status As Integer = (playerData(S07_Offset) Mod 64 Mod 32 Mod 16) \ 8
            If value = True And Status < 1 Then
                playerData(S07_Offset) += 8
            ElseIf value = False And Status > 0 Then
                playerData(S07_Offset) -= 8
            End If
        End Set
    End Property


    Public Property S17_FlipFlap As Boolean
        Get
            ' Bit 6 of S08's byte. S08 holds bit 7 of that byte, so the two are independent.
            Return ((playerData(S08_Offset) Mod 128) \ 64) > 0
        End Get
        Set(value As Boolean)
            Dim Status As Integer = (playerData(S08_Offset) Mod 128) \ 64
            ' Example: 128 (S08 set) becomes 192, and S08 still reads 192 \ 128 = 1.
            If value = True And Status < 1 Then
                playerData(S08_Offset) += 64
            ElseIf value = False And Status > 0 Then
                playerData(S08_Offset) -= 64
            End If
        End Set
    End Property


    ''' <summary>
    ''' Bit 6 of S09's byte. S09 uses bit 2, so the two do not overlap.
    ''' </summary>
    Public Property S18_CR7 As Boolean
        Get
            Return ((playerData(S09_Offset) Mod 128) \ 64) > 0
        End Get
        Set(value As Boolean)
            Dim Status As Integer = (playerData(S09_Offset) Mod 128) \ 64
            If value = True And Status < 1 Then
                ' Example: 4 becomes 68, and S09 still reads (68 Mod 8) \ 4 = 1.
                playerData(S09_Offset) += 64
            ElseIf value = False And Status > 0 Then
                playerData(S09_Offset) -= 64
            End If
        End Set
    End Property


    Public Property S19_Special_Step_Over As Boolean
        Get
            ' Reduces to byte Mod 2, which is bit 0 of S10's byte. S10 itself uses bit 6 of that
            ' byte.
            Return ((playerData(S10_Offset) Mod 8 Mod 4 Mod 2)) > 0
        End Get
        Set(value As Boolean)
            ' Starting at Mod 8 is enough, because the later Mod 4 and Mod 2 keep only bit 0
            ' anyway.
            Dim Status As Integer = (playerData(S10_Offset) Mod 8 Mod 4 Mod 2)
            If value = True And Status < 1 Then
                ' Adding 1 only while bit 0 is clear keeps the carry out of bit 1, the same guard
                ' as in S01.
                playerData(S10_Offset) += 1
            ElseIf value = False And Status > 0 Then
                ' Example: 65 becomes 64 on False, and S10 still reads (64 Mod 128) \ 64 = 1.
                playerData(S10_Offset) -= 1
            End If
        End Set
    End Property

#End Region

End Class
