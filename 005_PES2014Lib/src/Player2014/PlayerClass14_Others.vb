' Decodes and edits packed appearance and motion settings inside a player's raw record. Each
' property reads a small bit field at a fixed byte offset and writes it back without disturbing
' neighbouring bits. Fields are isolated by chained Mod, which drops the higher bits, and integer
' division, which drops the lower ones. Multi-bit setters subtract the old field times its bit
' weight and add the new one; flag setters add or remove their single bit only when the state
' changes. Both classes keep the array passed to their constructor, so every setter edits the
' caller's buffer in place, and because many fields share a byte, each value must fit its own bit
' range.
Namespace Player2014
''' <summary>
''' Bytes 0x4F, 0x52, 0x53 and 0x56 each pack several fields side by side; byte 0x56, for one,
''' carries gloves in bit 2, tape in bit 3 and the untucked shirt in bit 4.
''' </summary>
Public NotInheritable Class AccessoriesClass
    Inherits Main

    ''' <summary>
    ''' Offsets up to 0x56 are indexed, so the record must be at least 0x57 bytes long for every
    ''' property to work.
    ''' </summary>
    Dim playerData() As Byte = {}

    Dim Boots_Offset As Integer = &H8
    Dim Wristband_Offset As Integer = &H52
    Dim Wristband_Right_Color_Offset As Integer = &H4F
    ''' <summary>
    ''' Same byte as the right colour: right lives in bits 4–6, left in bits 1–3.
    ''' </summary>
    Dim Wristband_Left_Color_Offset As Integer = &H4F
    Dim Gloves_Offset As Integer = &H56
    ''' <summary>
    ''' Shares byte 0x52 with the wristband side, taking bit 7 while the wristband uses bits 5–6.
    ''' </summary>
    Dim Undershorts_Offset As Integer = &H52
    Dim Tape_Offset As Integer = &H56
    Dim Uniform_Sleeves_Offset As Integer = &H53
    Dim Untucked_Shirt_Offset As Integer = &H56
    Dim Uniform_Socks_Offset As Integer = &H53
    Dim Inners_Offset As Integer = &H53
    ''' <summary>
    ''' Read as a 16-bit word, so it spans bytes 0x54 and 0x55.
    ''' </summary>
    Dim Spectacles_Offset As Integer = &H54
    Dim Spectacles_Color_Offset As Integer = &H50
    Dim Tight_Kit_Offset As Integer = &H0

    Sub New(ByVal p() As Byte, ByVal EditingMode As String)
        ' Keeps a reference to the caller's array rather than a copy, so all setters below modify
        ' that array directly.
        playerData = p
    End Sub

    ''' <summary>
    ''' Stored as a 16-bit word carrying the ID plus 0xC000.
    ''' </summary>
    Public Property Boots As Integer
        Get
            Dim s, f As Integer
            f = BitConverter.ToUInt16(playerData, Boots_Offset)
            ' Mod removes the 0xC000 part: raw 0xC005 gives 5, while a raw word below 0xC000 comes
            ' back unchanged.
            s = f Mod &HC000
            Return s
        End Get
        Set(BootsValue As Integer)
            Dim b As Integer
            Dim d As Integer
            d = BitConverter.ToUInt16(playerData, Boots_Offset)
            b = d Mod &HC000
            ' The stored word is always BootsValue + 0xC000, whatever it held before; e.g. 5
            ' becomes 0xC005, and only its low two bytes are copied. For values above 0x3FFF the
            ' sum passes 16 bits and the excess is dropped, so 0x4000 is stored as 0.
            b = BootsValue + &HC000
            Buffer.BlockCopy(BitConverter.GetBytes(b), 0, playerData, Boots_Offset, 2)
        End Set
    End Property

    ''' <summary>
    ''' Two-bit side selector in bits 5–6 of byte 0x52: 0 OFF, 1 Right, 2 Left, 3 Both.
    ''' </summary>
    Public Property Wristband As String
        Get
            Dim z As String = "OFF"
            Dim a, b As Integer
            ' Mod 0x80 strips the undershorts bit 7 so it cannot push the quotient above 3.
            a = playerData(Wristband_Offset) Mod &H80
            b = a \ &H20
            Select Case b
                Case &H0
                    Return "OFF"
                Case &H1
                    Return "Right"
                Case &H2
                    Return "Left"
                Case &H3
                    Return "Both"
                Case Else
                    Return z
            End Select
        End Get

        Set(WristbandValue As String)
            Dim d As Integer
            Dim c As Integer
            c = playerData(Wristband_Offset) Mod &H80
            d = c \ &H20
            ' Each case adds or subtracts (new − old) × 0x20, so bits 0–4 and bit 7 survive; e.g.
            ' 0xA5 reads as Right, and setting Both adds 0x40, giving 0xE5. A string matching none
            ' of the four cases leaves the byte as it was.
            Select Case WristbandValue
                Case "OFF"
                    If d = 0 Then
                        playerData(Wristband_Offset) = playerData(Wristband_Offset)
                    ElseIf d = 1 Then
                        playerData(Wristband_Offset) -= &H20
                    ElseIf d = 2 Then
                        playerData(Wristband_Offset) -= &H40
                    ElseIf d = 3 Then
                        playerData(Wristband_Offset) -= &H60
                    End If
                Case "Right"
                    If d = 0 Then
                        playerData(Wristband_Offset) += &H20
                    ElseIf d = 1 Then
                        playerData(Wristband_Offset) = playerData(Wristband_Offset)
                    ElseIf d = 2 Then
                        playerData(Wristband_Offset) -= &H20
                    ElseIf d = 3 Then
                        playerData(Wristband_Offset) -= &H40
                    End If
                Case "Left"
                    If d = 0 Then
                        playerData(Wristband_Offset) += &H40
                    ElseIf d = 1 Then
                        playerData(Wristband_Offset) += &H20
                    ElseIf d = 2 Then
                        playerData(Wristband_Offset) = playerData(Wristband_Offset)
                    ElseIf d = 3 Then
                        playerData(Wristband_Offset) -= &H20
                    End If
                Case "Both"
                    If d = 0 Then
                        playerData(Wristband_Offset) += &H60
                    ElseIf d = 1 Then
                        playerData(Wristband_Offset) += &H40
                    ElseIf d = 2 Then
                        playerData(Wristband_Offset) += &H20
                    ElseIf d = 3 Then
                        playerData(Wristband_Offset) = playerData(Wristband_Offset)
                    End If
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Three-bit colour index in bits 4–6 of byte 0x4F, range 0–7; bit 7 is masked off before
    ''' dividing by 0x10.
    ''' </summary>
    Public Property Wristband_Right_Colour As Integer
        Get
            Dim d, c As Integer
            c = playerData(Wristband_Right_Color_Offset) Mod &H80
            d = c \ &H10
            Return d
        End Get

        Set(Wristband_Right_ColorValue As Integer)
            Dim d, c As Integer
            c = playerData(Wristband_Right_Color_Offset) Mod &H80
            d = c \ &H10
            ' Replaces only bits 4–6 when the value is 0–7; 8 or more carries into bit 7 or past
            ' the byte.
            playerData(Wristband_Right_Color_Offset) = playerData(Wristband_Right_Color_Offset) - d * &H10 + Wristband_Right_ColorValue * &H10
        End Set
    End Property

    ''' <summary>
    ''' Colour index in bits 1–3 of byte 0x4F; the Mod chain reduces to byte Mod 0x10, and dividing
    ''' by 2 drops bit 0.
    ''' </summary>
    Public Property Wristband_Left_Colour As Integer
        Get
            Dim d, c, e, f, g As Integer
            c = playerData(Wristband_Left_Color_Offset) Mod &H80
            d = c Mod &H40
            e = d Mod &H20
            f = e Mod &H10
            g = f \ &H2
            Return g
        End Get

        Set(Wristband_Left_ColorValue As Integer)
            Dim d, c, e, f, g As Integer
            c = playerData(Wristband_Left_Color_Offset) Mod &H80
            d = c Mod &H40
            e = d Mod &H20
            f = e Mod &H10
            g = f \ &H2
            ' Example: byte 0x3A holds left 5 and right 3; setting left to 2 gives 0x3A − 10 + 4 =
            ' 0x34, and right still reads 3.
            playerData(Wristband_Left_Color_Offset) = playerData(Wristband_Left_Color_Offset) - g * &H2 + Wristband_Left_ColorValue * &H2
        End Set
    End Property

    ''' <summary>
    ''' Flag in bit 2 of byte 0x56: the chain reduces to byte Mod 8, then division by 4 leaves 0 or
    ''' 1.
    ''' </summary>
    Public Property Player_Gloves As Boolean
        Get
            Dim b, c, d, e, f, g As Integer
            b = playerData(Gloves_Offset) Mod &H80
            c = b Mod &H40
            d = c Mod &H20
            e = d Mod &H10
            f = e Mod &H8
            g = f \ &H4
            If g > 0 Then Return True Else Return False
        End Get
        Set(GlovesValue As Boolean)
            Dim d, c, e, f, g, s As Integer
            d = playerData(Gloves_Offset) Mod &H80
            c = d Mod &H40
            e = c Mod &H20
            f = e Mod &H10
            g = f Mod &H8
            s = g \ &H4
            ' The comparison binds tighter than And, so the bit is added only when requested and
            ' absent, and removed only when cleared and present; the ±4 therefore never borrows
            ' from or carries into other bits, and setting the current state is a no-op.
            If GlovesValue And s < 1 Then
                playerData(Gloves_Offset) += &H4
            ElseIf Not GlovesValue And s > 0 Then
                playerData(Gloves_Offset) -= &H4
            End If
        End Set
    End Property

    ''' <summary>
    ''' Flag in bit 7 of byte 0x52, read by dividing the whole byte by 0x80.
    ''' </summary>
    Public Property Undershorts As Boolean
        Get
            Dim b As Integer
            b = playerData(Undershorts_Offset) \ &H80
            If b > 0 Then Return True Else Return False
        End Get

        Set(UndershortsValue As Boolean)
            Dim a As Integer
            a = playerData(Undershorts_Offset) \ &H80
            If UndershortsValue And a < 1 Then
                playerData(Undershorts_Offset) += &H80
            ElseIf Not UndershortsValue And a > 0 Then
                playerData(Undershorts_Offset) -= &H80
            End If
        End Set
    End Property

    ''' <summary>
    ''' Flag in bit 3 of byte 0x56 (byte Mod 0x10, then division by 8).
    ''' </summary>
    Public Property Tape As Boolean
        Get
            Dim c, v, n, m, y As Integer
            c = playerData(Tape_Offset) Mod &H80
            v = c Mod &H40
            n = v Mod &H20
            m = n Mod &H10
            y = m \ &H8
            If y > 0 Then Return True Else Return False
        End Get
        Set(TapeValue As Boolean)
            Dim c, v, n, m, y As Integer
            c = playerData(Tape_Offset) Mod &H80
            v = c Mod &H40
            n = v Mod &H20
            m = n Mod &H10
            y = m \ &H8

            If TapeValue And y < 1 Then
                playerData(Tape_Offset) += &H8
            ElseIf Not TapeValue And y > 0 Then
                playerData(Tape_Offset) -= &H8
            End If
        End Set
    End Property

    ''' <summary>
    ''' Two-bit value in bits 1–2 of byte 0x53, range 0–3; the chain reduces to byte Mod 8, then
    ''' division by 2.
    ''' </summary>
    Public Property Sleeves As Integer
        Get
            Dim a, b, c, d, e, f As Integer
            a = playerData(Uniform_Sleeves_Offset) Mod &H80
            b = a Mod &H40
            c = b Mod &H20
            d = c Mod &H10
            e = d Mod &H8
            f = e \ &H2
            Return f
        End Get

        Set(SleevesValue As Integer)
            Dim a, b, c, d, e, f As Integer
            a = playerData(Uniform_Sleeves_Offset) Mod &H80
            b = a Mod &H40
            c = b Mod &H20
            d = c Mod &H10
            e = d Mod &H8
            f = e \ &H2
            ' Example: byte 0x4D has bits 1–2 = 2; setting 1 gives 0x4D − 4 + 2 = 0x4B, and the
            ' sock length still reads 1. Values above 3 spill into the sock-length bits.
            playerData(Uniform_Sleeves_Offset) = playerData(Uniform_Sleeves_Offset) - f * &H2 + SleevesValue * &H2
        End Set
    End Property

    ''' <summary>
    ''' Flag in bit 4 of byte 0x56 (byte Mod 0x20, then division by 0x10).
    ''' </summary>
    Public Property Shirttail As Boolean
        Get
            Dim a, b, c, d As Integer
            a = playerData(Untucked_Shirt_Offset) Mod &H80
            b = a Mod &H40
            c = b Mod &H20
            d = c \ &H10
            If d > 0 Then Return True Else Return False
        End Get

        Set(ShirttailValue As Boolean)
            Dim a, b, c, d As Integer
            a = playerData(Untucked_Shirt_Offset) Mod &H80
            b = a Mod &H40
            c = b Mod &H20
            d = c \ &H10
            If ShirttailValue And d < 1 Then
                playerData(Untucked_Shirt_Offset) += &H10
            ElseIf Not ShirttailValue And d > 0 Then
                playerData(Untucked_Shirt_Offset) -= &H10
            End If
        End Set
    End Property

    ''' <summary>
    ''' Two-bit value in bits 3–4 of byte 0x53, range 0–3.
    ''' </summary>
    Public Property Sock_Length As Integer
        Get
            Dim a, b, c, d As Integer
            a = playerData(Uniform_Socks_Offset) Mod &H80
            b = a Mod &H40
            c = b Mod &H20
            d = c \ &H8
            Return d
        End Get
        Set(Sock_LengthValue As Integer)
            Dim d, c As Integer
            d = playerData(Uniform_Socks_Offset) Mod &H80
            c = d Mod &H40
            c = c Mod &H20
            c = c \ &H8
            ' Written as (new − old) × 8; a value of 4 or more reaches bit 5, which belongs to the
            ' inners field.
            playerData(Uniform_Socks_Offset) = playerData(Uniform_Socks_Offset) - c * &H8 + Sock_LengthValue * &H8
        End Set
    End Property

    ''' <summary>
    ''' Two-bit value in bits 5–6 of byte 0x53, with bit 7 masked off first.
    ''' </summary>
    Public Property Long_Sleeved_Inners As Integer
        Get
            Dim a, b As Integer
            a = playerData(Inners_Offset) Mod &H80
            b = a \ &H20
            Return b
        End Get

        Set(Long_Sleeved_InnersValue As Integer)
            Dim a, b As Integer
            a = playerData(Inners_Offset) Mod &H80
            b = a \ &H20

            playerData(Inners_Offset) = playerData(Inners_Offset) - b * &H20 + Long_Sleeved_InnersValue * &H20
        End Set
    End Property

    ''' <summary>
    ''' Three-bit value in bits 6–8 of the 16-bit word at 0x54, straddling bytes 0x54 and 0x55; the
    ''' Mod chain reduces to word Mod 0x200, then division by 0x40.
    ''' </summary>
    Public Property Spectacles As Integer
        Get
            Dim b, c, d, e, f, g, h, j, i As Integer
            b = BitConverter.ToUInt16(playerData, Spectacles_Offset)
            c = b Mod &H8000
            d = c Mod &H4000
            e = d Mod &H2000
            f = e Mod &H1000
            g = f Mod &H800
            h = g Mod &H400
            j = h Mod &H200
            i = j \ &H40
            Return i
        End Get
        Set(SpectaclesValue As Integer)
            Dim bb As Integer
            Dim b, c, d, e, f, g, h, j, i As Integer
            b = BitConverter.ToUInt16(playerData, Spectacles_Offset)
            c = b Mod &H8000
            d = c Mod &H4000
            e = d Mod &H2000
            f = e Mod &H1000
            g = f Mod &H800
            h = g Mod &H400
            j = h Mod &H200
            i = j \ &H40
            bb = BitConverter.ToUInt16(playerData, Spectacles_Offset)
            ' Rewrites both bytes of the word; e.g. word 0x01C0 reads 7, and setting 2 yields
            ' 0x01C0 − 0x1C0 + 0x80 = 0x0080, leaving bits 0–5 and 9–15 as they were.
            Buffer.BlockCopy(BitConverter.GetBytes(bb - i * &H40 + SpectaclesValue * &H40), 0, playerData, Spectacles_Offset, 2)
        End Set
    End Property

    ''' <summary>
    ''' Three-bit index in bits 4–6 of byte 0x50, the same layout as the right wristband colour.
    ''' </summary>
    Public Property Spectacles_Colour As Integer
        Get
            Dim d, c As Integer
            c = playerData(Spectacles_Color_Offset) Mod &H80
            d = c \ &H10
            Return d
        End Get
        Set(Spectacles_ColorValue As Integer)
            Dim d, c As Integer
            c = playerData(Spectacles_Color_Offset) Mod &H80
            d = c \ &H10
            playerData(Spectacles_Color_Offset) = playerData(Spectacles_Color_Offset) - d * &H10 + Spectacles_ColorValue * &H10
        End Set
    End Property

    ''' <summary>
    ''' Flag in bit 7 of byte 0x00.
    ''' </summary>
    Public Property Tight_Kit As Boolean
        Get
            Dim b As Integer
            b = playerData(Tight_Kit_Offset) \ &H80
            If b > 0 Then Return True Else Return False
        End Get

        Set(Tight_KitValue As Boolean)
            Dim a As Integer
            a = playerData(Tight_Kit_Offset) \ &H80
            If Tight_KitValue And a < 1 Then
                playerData(Tight_Kit_Offset) += &H80
            ElseIf Not Tight_KitValue And a > 0 Then
                playerData(Tight_Kit_Offset) -= &H80
            End If
        End Set
    End Property

End Class

''' <summary>
''' Motion styles are stored zero-based and exposed one-based, except the two goal celebrations,
''' which pass through as stored.
''' </summary>
Public NotInheritable Class MotionClass
    Inherits Main

    Dim playerData() As Byte = {}

    Dim Dribbling_Offset As Integer = &H27
    Dim Free_Kick_Offset As Integer = &H20
    Dim Penalty_Kick_Offset As Integer = &H22
    Dim Punt_Kick_Offset As Integer = &H28
    Dim Goal_Celebration1_Offset As Integer = &HE
    Dim Goal_Celebration2_Offset As Integer = &HF

    Sub New(ByVal p() As Byte, ByVal EditingMode As String)
        playerData = p
    End Sub

    ''' <summary>
    ''' Bits 6–7 of byte 0x27, returned as 1–4; e.g. byte 0x85 gives 2 + 1 = 3.
    ''' </summary>
    Public Property Dribbling As Integer
        Get
            Dim a As Integer
            a = playerData(Dribbling_Offset) \ &H40
            Return a + 1
        End Get
        Set(DribblingValue As Integer)
            Dim a As Integer
            a = playerData(Dribbling_Offset) \ &H40
            ' Stores value − 1 in bits 6–7 and keeps bits 0–5: setting 1 on 0x85 gives 0x05. Only
            ' 1–4 fit the field.
            playerData(Dribbling_Offset) = playerData(Dribbling_Offset) - a * &H40 + (DribblingValue - 1) * &H40
        End Set
    End Property

    ''' <summary>
    ''' Low nibble of byte 0x20, returned as 1–16; the setter keeps the high nibble.
    ''' </summary>
    Public Property FreeKick As Integer
        Get
            Dim d As Integer
            d = playerData(Free_Kick_Offset) Mod &H10
            Return d + 1
        End Get

        Set(FreeKickValue As Integer)
            Dim d As Integer
            d = playerData(Free_Kick_Offset) Mod &H10

            playerData(Free_Kick_Offset) = playerData(Free_Kick_Offset) - d * &H1 + (FreeKickValue - 1) * &H1
        End Set
    End Property

    ''' <summary>
    ''' Bits 5–6 of byte 0x22 after masking bit 7, returned as 1–4.
    ''' </summary>
    Public Property PenaltyKick As Integer
        Get
            Dim c, v As Integer
            c = playerData(Penalty_Kick_Offset) Mod &H80
            v = c \ &H20
            Return v + 1
        End Get
        Set(PenaltyKickValue As Integer)
            Dim c, v As Integer
            c = playerData(Penalty_Kick_Offset) Mod &H80
            v = c \ &H20
            playerData(Penalty_Kick_Offset) = playerData(Penalty_Kick_Offset) - v * &H20 + (PenaltyKickValue - 1) * &H20
        End Set
    End Property

    ''' <summary>
    ''' Bits 0–1 of byte 0x28, returned as 1–4; the Mod chain reduces to byte Mod 4.
    ''' </summary>
    Public Property PuntKick As Integer
        Get
            Dim a, b, c, d, e As Integer
            a = playerData(Punt_Kick_Offset) Mod &H40
            b = a Mod &H20
            c = b Mod &H10
            d = c Mod &H8
            e = d Mod &H4
            Return e + 1
        End Get
        Set(PuntKickValue As Integer)
            Dim a, b, c, d, e As Integer
            a = playerData(Punt_Kick_Offset) Mod &H40
            b = a Mod &H20
            c = b Mod &H10
            d = c Mod &H8
            e = d Mod &H4
            ' Replaces only bits 0–1 for values 1–4; bits 2–7 stay.
            playerData(Punt_Kick_Offset) = playerData(Punt_Kick_Offset) - e * &H1 + (PuntKickValue - 1) * &H1
        End Set
    End Property

    ''' <summary>
    ''' Low seven bits of byte 0x0E, range 0–127, with no one-based shift; for values in that range
    ''' the setter leaves bit 7 as it was.
    ''' </summary>
    Public Property GoalCelebration1 As Integer
        Get
            Dim a As Integer
            a = playerData(Goal_Celebration1_Offset) Mod &H80
            Return a
        End Get
        Set(GoalCelebration1Value As Integer)
            Dim a As Integer
            a = playerData(Goal_Celebration1_Offset) Mod &H80
            playerData(Goal_Celebration1_Offset) = playerData(Goal_Celebration1_Offset) - a + GoalCelebration1Value
        End Set
    End Property

    ''' <summary>
    ''' Same layout as the first celebration, at byte 0x0F.
    ''' </summary>
    Public Property GoalCelebration2 As Integer
        Get
            Dim a As Integer
            a = playerData(Goal_Celebration2_Offset) Mod &H80
            Return a
        End Get
        Set(GoalCelebration2Value As Integer)
            Dim a As Integer
            a = playerData(Goal_Celebration2_Offset) Mod &H80
            playerData(Goal_Celebration2_Offset) = playerData(Goal_Celebration2_Offset) - a + GoalCelebration2Value
        End Set
    End Property

End Class
End Namespace
