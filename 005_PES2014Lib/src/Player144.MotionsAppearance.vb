' Reads and writes appearance, kick-style and body-shape fields packed into the player's byte
' array playerData. Each property decodes its own bit range at one of the class's offset fields.
' Chains of Mod drop high bits and integer division drops low bits to isolate a field. Setters
' subtract the old field value and add the new one, so bits outside the field keep their values.
' Most fields sit in one byte; slot and hair-colour fields span two bytes, read with
' BitConverter.ToUInt16 and written back with Buffer.BlockCopy, while HairMode and FaceMode
' combine a mode field with a flag in a second byte and branch on the current state.
Partial Public Class Player144

    'Class Player PES 2011 (144 bytes)

    Public Property S20_Chip_Ball() As Boolean
        Get
            'SBW=2
            Dim tmp1 As Integer
            Dim tmp2 As Integer
            Dim tmp3 As Integer

            ' Bit 1 (value 2) of the byte at S11_Offset: Mod 8 then Mod 4 keep the low two bits,
            ' and \ 2 drops bit 0. Example: byte 7 gives 7, then 3, then 1, so True.
            tmp1 = playerData(S11_Offset) Mod 8 'supprime 1 bit le plus à gauche
            tmp2 = (tmp1) Mod 4 'supprime 1 bit le plus à gauche
            tmp3 = (tmp2) \ 2

            If (tmp3 > 0) Then
                Return True
            Else
                Return False
            End If

        End Get
        Set(value As Boolean)
            Dim tmp1 As Integer
            Dim tmp2 As Integer
            Dim tmp3 As Integer

            tmp1 = playerData(S11_Offset) Mod 8
            tmp2 = tmp1 Mod 4
            tmp3 = tmp2 \ 2

            ' The setter adds or subtracts 2 only when the bit actually changes state, so repeated
            ' sets do nothing and the byte cannot leave 0..255; the other seven bits are
            ' untouched.
            If (value = True And tmp3 < 1) Then
                playerData(S11_Offset) += 2
            ElseIf (value = False And tmp3 > 0) Then
                playerData(S11_Offset) -= 2
            End If

        End Set
    End Property

    ''' <summary>
    ''' Bit 5 (value 32) of the byte at H31_Offset, isolated by Mod 64 and \ 32; byte 224 gives 224
    ''' Mod 128 = 96, Mod 64 = 32, \ 32 = 1, so True.
    ''' </summary>
    Public Property H31() As Boolean
        Get
            'SBW=32
            Dim tmp1 As Integer
            Dim tmp2 As Integer
            Dim tmp3 As Integer

            tmp1 = playerData(H31_Offset) Mod 128
            tmp2 = tmp1 Mod 64
            tmp3 = tmp2 \ 32
            If (tmp3 > 0) Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(value As Boolean)

            Dim tmp1 As Integer
            Dim tmp2 As Integer
            Dim tmp3 As Integer

            tmp1 = playerData(H31_Offset) Mod 128
            tmp2 = tmp1 Mod 64
            tmp3 = tmp2 \ 32

            ' Same guarded add or subtract as the other flags: 32 is added only when the bit is
            ' clear and removed only when it is set.
            If (value = True And tmp3 < 1) Then
                playerData(H31_Offset) += 32
            ElseIf (value = False And tmp3 > 0) Then
                playerData(H31_Offset) -= 32
            End If
        End Set
    End Property

    ''' <summary>
    ''' Bit 6 (value 64) of the byte at H32_Offset: Mod 128 drops bit 7, so \ 64 yields only 0 or 1.
    ''' </summary>
    Public Property H32() As Boolean
        Get
            'SBW=64
            Dim tmp1 As Integer
            Dim tmp2 As Integer

            tmp1 = playerData(H32_Offset) Mod 128
            tmp2 = tmp1 \ 64
            If (tmp2 > 0) Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(value As Boolean)
            Dim tmp1 As Integer
            Dim tmp2 As Integer

            tmp1 = playerData(H32_Offset) Mod 128
            tmp2 = tmp1 \ 64

            If (value = True And tmp2 < 1) Then
                playerData(H32_Offset) += 64
            ElseIf (value = False And tmp2 > 0) Then
                playerData(H32_Offset) -= 64
            End If
        End Set
    End Property

    ''' <summary>
    ''' Bit 7 (value 128): for a byte, \ 128 is already 0 or 1, so no Mod is needed.
    ''' </summary>
    Public Property H33() As Boolean
        Get
            'SBW=128
            Dim tmp1 As Integer
            tmp1 = playerData(H33_Offset) \ 128
            If (tmp1 > 0) Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(value As Boolean)
            Dim tmp1 As Integer
            tmp1 = playerData(H33_Offset) \ 128
            If (value = True And tmp1 < 1) Then
                playerData(H33_Offset) += 128
            ElseIf (value = False And tmp1 > 0) Then
                playerData(H33_Offset) -= 128
            End If
        End Set
    End Property

    ''' <summary>
    ''' Top two bits (6 and 7) of the byte hold 0..3, exposed as 1..4 by adding one.
    ''' </summary>
    Public Property DribblingStyle() As Integer
        Get
            'SBW=64
            Dim tmp1 As Integer
            tmp1 = playerData(Dribbling_Style_Offset) \ 64
            Return tmp1 + 1
        End Get
        Set(value As Integer)
            Dim tmp1 As Integer
            tmp1 = playerData(Dribbling_Style_Offset) \ 64
            ' Clears the old two-bit value and writes value - 1 in its place, keeping bits 0..5.
            ' Example: byte 197 reads 3 (style 4); setting 2 gives 197 - 192 + 64 = 69. Inputs
            ' 1..4 keep the result inside the two bits.
            playerData(Dribbling_Style_Offset) = playerData(Dribbling_Style_Offset) - (tmp1 * 64) + ((value - 1) * 64)
        End Set
    End Property


    Public Property FreeKickStyle() As Integer
        Get
            'SBW=1
            Dim tmp1 As Integer
            ' Low four bits hold 0..15, shown as 1..16.
            tmp1 = playerData(Free_Kick_Style_Offset) Mod 16
            Return tmp1 + 1
        End Get
        Set(value As Integer)
            Dim tmp1 As Integer

            tmp1 = playerData(Free_Kick_Style_Offset) Mod 16
            ' Replaces the low nibble with value - 1, so 1..16 are the inputs that fit; the upper
            ' nibble is kept. Example: byte 53 reads 5 + 1 = 6; setting 4 gives 53 - 5 + 3 = 51.
            playerData(Free_Kick_Style_Offset) = playerData(Free_Kick_Style_Offset) - (tmp1 * 1) + ((value - 1) * 1)
        End Set
    End Property

    ''' <summary>
    ''' Bits 5 and 6 hold 0..3, exposed as 1..4: Mod 128 drops bit 7 and \ 32 drops bits 0..4.
    ''' </summary>
    Public Property PenaltyKickStyle() As Integer
        Get
            'SBW=32
            Dim tmp1 As Integer
            Dim tmp2 As Integer
            tmp1 = playerData(Penalty_Kick_Style_Offset) Mod 128
            tmp2 = tmp1 \ 32
            Return tmp2 + 1
        End Get
        Set(value As Integer)
            Dim tmp1 As Integer
            Dim tmp2 As Integer
            tmp1 = playerData(Penalty_Kick_Style_Offset) Mod 128
            tmp2 = tmp1 \ 32
            ' Writes value - 1 into bits 5..6, leaving bit 7 and bits 0..4 as they were.
            playerData(Penalty_Kick_Style_Offset) = playerData(Penalty_Kick_Style_Offset) - (tmp2 * 32) + ((value - 1) * 32)
        End Set
    End Property

    ''' <summary>
    ''' Low two bits hold 0..3, exposed as 1..4; Mod 64 followed by Mod 4 reduces to Mod 4.
    ''' </summary>
    Public Property DropKickStyle() As Integer
        Get
            'SBW=1
            Dim tmp1 As Integer
            Dim tmp2 As Integer

            tmp1 = playerData(Drop_Kick_Style_Offset) Mod 64
            tmp2 = tmp1 Mod 4
            Return tmp2 + 1
        End Get
        Set(value As Integer)
            Dim tmp1 As Integer
            Dim tmp2 As Integer

            tmp1 = playerData(Drop_Kick_Style_Offset) Mod 64
            tmp2 = tmp1 Mod 4
            ' Replaces only bits 0..1 with value - 1; inputs 1..4 keep the change inside those
            ' bits.
            playerData(Drop_Kick_Style_Offset) = playerData(Drop_Kick_Style_Offset) - (tmp2 * 1) + ((value - 1) * 1)
        End Set
    End Property

    ''' <summary>
    ''' Low seven bits hold the celebration number 0..127 as stored, with no offset added.
    ''' </summary>
    Public Property GoalCelebration1() As Integer
        Get
            'SBW=1
            Dim tmp1 As Integer
            tmp1 = playerData(Goal_Celebration1_Offset) Mod 128
            Return tmp1
        End Get
        Set(value As Integer)
            Dim tmp1 As Integer
            tmp1 = playerData(Goal_Celebration1_Offset) Mod 128
            ' Subtracting the old seven-bit value and adding the new one keeps bit 7; value must
            ' be 0..127 to stay inside the field.
            playerData(Goal_Celebration1_Offset) = playerData(Goal_Celebration1_Offset) - (tmp1) + (value)
        End Set
    End Property

    ''' <summary>
    ''' Same layout as GoalCelebration1 at its own offset: low seven bits, value 0..127, bit 7
    ''' preserved on write.
    ''' </summary>
    Public Property GoalCelebration2() As Integer
        Get
            'SBW=1
            Dim tmp1 As Integer
            tmp1 = playerData(Goal_Celebration2_Offset) Mod 128
            Return tmp1

        End Get
        Set(value As Integer)
            Dim tmp1 As Integer
            tmp1 = playerData(Goal_Celebration2_Offset) Mod 128
            playerData(Goal_Celebration2_Offset) = playerData(Goal_Celebration2_Offset) - (tmp1) + (value)
        End Set
    End Property


    ''' <summary>
    ''' True for even n, including zero and negative even numbers, because -4 Mod 2 is 0.
    ''' </summary>
    Public Function EstPair(ByVal n As Long) As Boolean
        Return n Mod 2 = 0
    End Function

    ''' <summary>
    ''' Slot number in the low 11 bits of a two-byte value read with BitConverter.ToUInt16. The
    ''' chain of Mod from 65536 down to 2048 reduces to a single Mod 2048, giving 0..2047.
    ''' </summary>
    Public Property HairSlot() As Integer
        Get
            'SBW=2048
            Dim tmp1, tmp2, tmp3, tmp4, tmp5, tmp6 As Integer
            tmp1 = BitConverter.ToUInt16(playerData, Hair_Slot_Offset) Mod 65536
            tmp2 = tmp1 Mod 32768
            tmp3 = tmp2 Mod 16384
            tmp4 = tmp3 Mod 8192
            tmp5 = tmp4 Mod 4096
            tmp6 = tmp5 Mod 2048
            Return tmp6
        End Get
        Set(value As Integer)
            Dim resultat, tmp1, tmp2, tmp3, tmp4, tmp5, tmp6 As Integer
            resultat = BitConverter.ToUInt16(playerData, Hair_Slot_Offset)
            tmp1 = BitConverter.ToUInt16(playerData, Hair_Slot_Offset) Mod 65536
            tmp2 = tmp1 Mod 32768
            tmp3 = tmp2 Mod 16384
            tmp4 = tmp3 Mod 8192
            tmp5 = tmp4 Mod 4096
            tmp6 = tmp5 Mod 2048
            ' Subtracts the current 11-bit slot from the full 16-bit value and adds the new one,
            ' so the top five bits survive. GetBytes returns the four bytes of the Integer, and
            ' only the first two are copied back. Example: word 2565 holds slot 517; setting 100
            ' writes 2565 - 517 + 100 = 2148.
            Buffer.BlockCopy(BitConverter.GetBytes(resultat - tmp6 + value), 0, playerData, Hair_Slot_Offset, 2)
        End Set
    End Property

    ''' <summary>
    ''' True when either of the top two bits of the Hair_Mode_Offset byte is set, since \ 64 gives
    ''' 0..3.
    ''' </summary>
    Public Property HasLinkedHair() As Boolean
        Get
            'SBW=64
            'determine si un slot a été attribué à la coupe du joueur
            Dim tmp1 As Integer
            tmp1 = playerData(Hair_Mode_Offset) \ 64
            If (tmp1 > 0) Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(value As Boolean)
            'PES 2014 bug: this hack works on Konami patch but not without it
            Me.HasLinkedHair2 = value
        End Set
    End Property


    ''' <summary>
    ''' Builds the mode name from two two-bit fields: the top bits of the Hair_Mode_Offset byte
    ''' (tmp1) and of the Edited_Mode3_Offset byte (tmp2). tmp1 = 1 means Special whatever tmp2
    ''' holds. tmp1 = 0 with tmp2 &gt; 0 means Build. Both zero, or tmp1 of 2 or 3, read as Default.
    ''' </summary>
    Public Property HairMode() As String
        Get
            Dim tmp1 As Integer
            Dim tmp2 As Integer

            tmp1 = playerData(Hair_Mode_Offset) \ 64
            tmp2 = playerData(Edited_Mode3_Offset) \ 64

            ' Example: hair byte 64 with edited byte 0 gives tmp1 = 1, Special; hair byte 10 with
            ' edited byte 70 gives tmp1 = 0 and tmp2 = 1, Build.
            If (tmp1 = 0) And (tmp2 = 0) Then
                Return "Default"
            ElseIf (tmp1 = 1) Then
                Return "Special"
            ElseIf (tmp1 = 0) And (tmp2 > 0) Then
                Return "Build"
            Else
                Return "Default"
            End If

        End Get


        Set(value As String)

            Dim tmp1 As Integer
            Dim tmp2 As Integer

            ' The setter branches on the state read here, so only the differing flag bytes move.
            ' Asking for the current mode, or for any string other than the three names, writes
            ' nothing. When tmp1 is 2 or 3, no branch matches.
            tmp1 = playerData(Hair_Mode_Offset) \ 64
            tmp2 = playerData(Edited_Mode3_Offset) \ 64

            Select Case (value)
                Case "Default"
                    'Visage 1, invisible 0
                    If tmp1 = 1 Then
                        playerData(Hair_Mode_Offset) -= 64
                    ElseIf tmp1 = 0 And tmp2 > 0 Then
                        playerData(Edited_Mode3_Offset) -= 64
                    End If

                ' Both branches set bit 6, and the second also clears the Build mark in
                ' Edited_Mode3_Offset.
                Case "Special"
                    '0, 0
                    '0, 1 enable
                    'Visage 0, invisible 1
                    If (tmp1 = 0) And (tmp2 = 0) Then
                        playerData(Hair_Mode_Offset) += 64
                    ElseIf (tmp1 = 0) And (tmp2 > 0) Then
                        playerData(Hair_Mode_Offset) += 64
                        playerData(Edited_Mode3_Offset) -= 64
                    End If

                ' From Default, raising the Edited_Mode3_Offset field to 1 gives Build. From
                ' Special, bit 6 of the hair byte is cleared, and the edited flag is raised only
                ' if it was zero.
                Case "Build"
                    '0 and 1 set 1

                    If (tmp1 = 0) And (tmp2 = 0) Then
                        playerData(Edited_Mode3_Offset) += 64
                        'Visage 0, invisible 1
                    ElseIf (tmp1 = 1) Then
                        playerData(Hair_Mode_Offset) -= 64
                        If tmp2 = 0 Then playerData(Edited_Mode3_Offset) += 64
                    End If


            End Select


        End Set


    End Property

    ''' <summary>
    ''' Six-bit value in bits 7..12 of a two-byte word. Mod 32768, 16384 and 8192 strip bits 13..15,
    ''' and \ 128 strips bits 0..6, giving 0..63. Example: word 8064 gives 8064 \ 128 = 63.
    ''' </summary>
    Public Property Hair_Color1_R() As Integer
        Get
            'SBW=128
            Dim tmp1, tmp2, tmp3 As Integer
            tmp1 = BitConverter.ToUInt16(playerData, Hair_Color1_R_Offset) Mod 32768
            tmp2 = tmp1 Mod 16384
            tmp3 = tmp2 Mod 8192
            tmp3 = tmp3 \ 128
            Return tmp3
        End Get
        Set(value As Integer)
            Dim tmp1, tmp2, tmp3, resultat As Integer
            tmp1 = BitConverter.ToUInt16(playerData, Hair_Color1_R_Offset) Mod 32768
            tmp2 = tmp1 Mod 16384
            tmp3 = tmp2 Mod 8192
            tmp3 = tmp3 \ 128
            resultat = BitConverter.ToUInt16(playerData, Hair_Color1_R_Offset)
            ' Removes the old field (tmp3 * 128) and adds value * 128, so bits 0..6 and 13..15 are
            ' unchanged; value should be 0..63 to stay in the field. Only the first two bytes of
            ' the four-byte Integer are written back.
            resultat = resultat - (tmp3 * 128) + (value * 128)
            Buffer.BlockCopy(BitConverter.GetBytes(resultat), 0, playerData, Hair_Color1_R_Offset, 2)

        End Set
    End Property

    ''' <summary>
    ''' Bits 3..8 of the word: the Mod chain ends at 512, dropping bits 9 and up, and \ 8 drops bits
    ''' 0..2, giving 0..63.
    ''' </summary>
    Public Property Hair_Color2_G() As Integer
        Get
            'SBW=8
            Dim tmp1, tmp2, tmp3, tmp4, tmp5, tmp6, tmp7 As Integer
            tmp1 = BitConverter.ToUInt16(playerData, Hair_Color2_G_Offset) Mod 32768
            tmp2 = tmp1 Mod 16384
            tmp3 = tmp2 Mod 8192
            tmp4 = tmp3 Mod 4096
            tmp5 = tmp4 Mod 2048
            tmp6 = tmp5 Mod 1024
            tmp7 = tmp6 Mod 512
            tmp7 = tmp7 \ 8
            Return tmp7
        End Get
        Set(value As Integer)
            Dim tmp1, tmp2, tmp3, tmp4, tmp5, tmp6, tmp7, resultat As Integer
            tmp1 = BitConverter.ToUInt16(playerData, Hair_Color2_G_Offset) Mod 32768
            tmp2 = tmp1 Mod 16384
            tmp3 = tmp2 Mod 8192
            tmp4 = tmp3 Mod 4096
            tmp5 = tmp4 Mod 2048
            tmp6 = tmp5 Mod 1024
            tmp7 = tmp6 Mod 512
            tmp7 = tmp7 \ 8
            resultat = BitConverter.ToUInt16(playerData, Hair_Color2_G_Offset)
            ' Same subtract-old, add-new rewrite with weight 8; bits 0..2 and 9..15 keep their
            ' values.
            resultat = resultat - (tmp7 * 8) + (value * 8)
            Buffer.BlockCopy(BitConverter.GetBytes(resultat), 0, playerData, Hair_Color2_G_Offset, 2)

        End Set
    End Property

    ''' <summary>
    ''' Bits 4..9 of the word: the Mod chain down to 1024 drops bits 10 and up, and \ 16 drops bits
    ''' 0..3, giving 0..63.
    ''' </summary>
    Public Property Hair_Color3_B() As Integer
        Get
            'SBW=16
            Dim tmp1, tmp2, tmp3, tmp4, tmp5, tmp6, tmp7, tmp8 As Integer
            tmp1 = BitConverter.ToUInt16(playerData, Hair_Color3_B_Offset) Mod 32768
            tmp2 = tmp1 Mod 16384
            tmp3 = tmp2 Mod 8192
            tmp4 = tmp3 Mod 4096
            tmp5 = tmp4 Mod 2048
            tmp6 = tmp5 Mod 1024
            tmp8 = tmp6 \ 16
            Return tmp8
        End Get
        Set(value As Integer)
            Dim tmp1, tmp2, tmp3, tmp4, tmp5, tmp6, tmp7, tmp8, resultat As Integer
            tmp1 = BitConverter.ToUInt16(playerData, Hair_Color3_B_Offset) Mod 32768
            tmp2 = tmp1 Mod 16384
            tmp3 = tmp2 Mod 8192
            tmp4 = tmp3 Mod 4096
            tmp5 = tmp4 Mod 2048
            tmp6 = tmp5 Mod 1024
            tmp7 = tmp6 Mod 512
            tmp8 = tmp6 \ 16
            resultat = BitConverter.ToUInt16(playerData, Hair_Color3_B_Offset)
            ' Rewrites bits 4..9 with value * 16; bits 0..3 and 10..15 are kept.
            resultat = resultat - (tmp8 * 16) + (value * 16)
            Buffer.BlockCopy(BitConverter.GetBytes(resultat), 0, playerData, Hair_Color3_B_Offset, 2)

        End Set
    End Property

    ''' <summary>
    ''' Low six bits of a single byte. Mod 128 then Mod 64 reduces to Mod 64, giving 0..63, and the
    ''' setter keeps bits 6 and 7.
    ''' </summary>
    Public Property Accessory_Hair_Color1_R() As Integer
        Get
            'SBW=64
            Dim tmp1 As Integer
            tmp1 = playerData(Accessory_Hair_Color1_R_Offset) Mod 128
            Return tmp1 Mod 64
        End Get
        Set(value As Integer)
            Dim tmp1 As Integer
            tmp1 = playerData(Accessory_Hair_Color1_R_Offset) Mod 128
            tmp1 = tmp1 Mod 64
            playerData(Accessory_Hair_Color1_R_Offset) = playerData(Accessory_Hair_Color1_R_Offset) - (tmp1) + (value)
        End Set
    End Property

    ''' <summary>
    ''' Same bit range as Hair_Color3_B (bits 4..9 of a two-byte word), read at its own offset and
    ''' giving 0..63.
    ''' </summary>
    Public Property Accessory_Hair_Color2_G() As Integer
        Get
            'SBW=16
            Dim tmp1, tmp2, tmp3, tmp4, tmp5, tmp6 As Integer
            tmp1 = BitConverter.ToUInt16(playerData, Accessory_Hair_Color2_G_Offset) Mod 32768
            tmp2 = tmp1 Mod 16384
            tmp3 = tmp2 Mod 8192
            tmp4 = tmp3 Mod 4096
            tmp5 = tmp4 Mod 2048
            tmp6 = tmp5 Mod 1024
            tmp6 = tmp6 \ 16
            Return tmp6
        End Get
        Set(value As Integer)
            Dim tmp1, tmp2, tmp3, tmp4, tmp5, tmp6, resultat As Integer
            tmp1 = BitConverter.ToUInt16(playerData, Accessory_Hair_Color2_G_Offset) Mod 32768
            tmp2 = tmp1 Mod 16384
            tmp3 = tmp2 Mod 8192
            tmp4 = tmp3 Mod 4096
            tmp5 = tmp4 Mod 2048
            tmp6 = tmp5 Mod 1024
            tmp6 = tmp6 \ 16
            resultat = BitConverter.ToUInt16(playerData, Accessory_Hair_Color2_G_Offset)
            ' Writes value * 16 in place of the old field, keeping bits 0..3 and 10..15; only two
            ' bytes are copied back.
            resultat = resultat - (tmp6 * 16) + (value * 16)
            Buffer.BlockCopy(BitConverter.GetBytes(resultat), 0, playerData, Accessory_Hair_Color2_G_Offset, 2)

        End Set
    End Property

    ''' <summary>
    ''' Low six bits of one byte at Accessory_Hair_Color3_B_Offset, giving 0..63, with bits 6 and 7
    ''' kept on write.
    ''' </summary>
    Public Property Accessory_Hair_Color3_B() As Integer
        Get
            'SBW=64
            Dim tmp1 As Integer
            tmp1 = playerData(Accessory_Hair_Color3_B_Offset) Mod 128
            Return tmp1 Mod 64
        End Get
        Set(value As Integer)
            Dim tmp1 As Integer
            tmp1 = playerData(Accessory_Hair_Color3_B_Offset) Mod 128
            tmp1 = tmp1 Mod 64
            playerData(Accessory_Hair_Color3_B_Offset) = playerData(Accessory_Hair_Color3_B_Offset) - (tmp1) + (value)
        End Set
    End Property

    ''' <summary>
    ''' Same 11-bit slot layout as HairSlot: the low 11 bits of a ToUInt16 word give 0..2047, and
    ''' the setter preserves the top five bits.
    ''' </summary>
    Public Property FaceSlot() As Integer
        Get
            'SBW=2048
            Dim tmp1, tmp2, tmp3, tmp4, tmp5, tmp6 As Integer
            tmp1 = BitConverter.ToUInt16(playerData, Face_Slot_Offset) Mod 65536
            tmp2 = tmp1 Mod 32768
            tmp3 = tmp2 Mod 16384
            tmp4 = tmp3 Mod 8192
            tmp5 = tmp4 Mod 4096
            tmp6 = tmp5 Mod 2048
            Return tmp6
        End Get
        Set(value As Integer)
            Dim resultat, tmp1, tmp2, tmp3, tmp4, tmp5, tmp6 As Integer
            resultat = BitConverter.ToUInt16(playerData, Face_Slot_Offset)
            tmp1 = BitConverter.ToUInt16(playerData, Face_Slot_Offset) Mod 65536
            tmp2 = tmp1 Mod 32768
            tmp3 = tmp2 Mod 16384
            tmp4 = tmp3 Mod 8192
            tmp5 = tmp4 Mod 4096
            tmp6 = tmp5 Mod 2048
            ' Example: word 35116 (17 * 2048 + 300) holds slot 300; setting 5 writes 35116 - 300 +
            ' 5 = 34821, leaving the upper bits at 34816.
            Buffer.BlockCopy(BitConverter.GetBytes(resultat - tmp6 + value), 0, playerData, Face_Slot_Offset, 2)
        End Set
    End Property

    ''' <summary>
    ''' True when bit 5 or bit 6 of the Face_Mode_Offset byte is set: Mod 128 drops bit 7 and \ 32
    ''' leaves bits 5..6. A byte of 128 alone therefore reads False.
    ''' </summary>
    Public Property HasLinkedFace() As Boolean
        Get
            'SBW=32
            'determine si un slot a été attribué à la face du joueur
            Dim tmp1 As Integer
            tmp1 = playerData(Face_Mode_Offset) Mod 128
            tmp1 = tmp1 \ 32
            If (tmp1 > 0) Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(value As Boolean)
            'PES 2014 bug: this hack works on Konami patch but not without it
            Me.HasLinkedFace2 = value
        End Set
    End Property

    ''' <summary>
    ''' Decodes the face mode from two fields: the top three bits of the Face_Mode_Offset byte
    ''' (tmp1, 0..7) and bits 4..5 of the Edited_Mode4_Offset byte (tmp3, taken with Mod 64 then \
    ''' 16).
    ''' </summary>
    Public Property FaceMode() As String
        Get
            'Face_Mode_Offset/32 : indique le type de visage Default, Special, Build, Scan (default 145)
            'Edited_Mode3_Offset/64 : lorsque vaut 1, utilisatiion de coupe en mode build ou special /!\renvoi au id_hair, 
            'Edited_Mode4_Offset/16 : lorsque vaut 1, utilisatiion de face build
            Dim tmp1 As Integer
            Dim tmp2 As Integer
            Dim tmp3 As Integer

            tmp1 = playerData(Face_Mode_Offset) \ 32
            tmp2 = playerData(Edited_Mode3_Offset) \ 64
            tmp3 = playerData(Edited_Mode4_Offset) Mod 64
            tmp3 = tmp3 \ 16

            ' The order of tests matters. tmp1 = 1 gives Special and tmp1 = 4 gives Scan
            ' regardless of tmp3, while Build needs tmp1 = 0 with tmp3 set; tmp1 of 2, 3, 5, 6 or
            ' 7 falls through to Default. Example: byte 145 gives 145 \ 32 = 4, Scan, and byte 49
            ' gives 1, Special.
            If (tmp1 = 0) And (tmp3 = 0) Then
                Return "Default"
            ElseIf (tmp1 = 1) Then
                Return "Special"
            ElseIf (tmp1 = 0) And (tmp3 > 0) Then
                Return "Build"
            ElseIf (tmp1 = 4) Then
                Return "Scan"
            Else
                Return "Default"
            End If


        End Get


        Set(value As String)

            Dim tmp1 As Integer
            Dim tmp2 As Integer
            Dim tmp3 As Integer

            ' Each transition moves only the bits that differ between the current and the
            ' requested mode, judged from tmp1 and tmp3 as read before any write. When tmp1 is 2,
            ' 3 or 5..7, or the string is not one of the four names, nothing is written.
            tmp1 = playerData(Face_Mode_Offset) \ 32
            tmp2 = playerData(Edited_Mode3_Offset) \ 64
            tmp3 = playerData(Edited_Mode4_Offset) Mod 64
            tmp3 = tmp3 \ 16
            'Face_Mode_Offset/32 : indique le type de visage Default, Special, Build, Scan
            '32 = Special

            'Face_Mode_Offset/32 : indique le type de visage Default, Special, Build, Scan (default 145)
            'Edited_Mode3_Offset/64 : lorsque vaut 1, utilisatiion de face build
            'Edited_Mode4_Offset/16 : lorsque vaut 1, utilisatiion de coupe build
            'Face_Mode_Offset/32 : 4 pour set scan


            Select Case (value)
                ' Back to Default: Special clears bit 5 (minus 32), Build lowers the
                ' Edited_Mode4_Offset field (minus 16), and Scan clears bit 7 (minus 128).
                Case "Default"
                    If tmp1 = 1 Then
                        playerData(Face_Mode_Offset) -= 32
                    ElseIf tmp1 = 0 And tmp3 > 0 Then
                        playerData(Edited_Mode4_Offset) -= 16
                    ElseIf tmp1 = 4 Then
                        playerData(Face_Mode_Offset) -= 128
                    End If

                Case "Special"
                    '0, 0
                    If (tmp1 = 0) And (tmp3 = 0) Then
                        playerData(Face_Mode_Offset) += 32

                    ElseIf (tmp1 = 0) And (tmp3 > 0) Then
                        playerData(Face_Mode_Offset) += 32
                        playerData(Edited_Mode4_Offset) -= 16

                    ElseIf (tmp1 = 4) Then
                        ' From Scan, where bit 7 is the only one of the top three set, subtracting
                        ' 96 clears bit 7 and sets bit 5 in one step: 145 - 96 = 49, which reads
                        ' tmp1 = 1.
                        playerData(Face_Mode_Offset) -= (128 - 32)

                    End If

                Case "Build"
                    '0 and 1 mode 4 16
                    If (tmp1 = 0) And (tmp3 = 0) Then
                        ' Build from Default adds 16 to the Edited_Mode4_Offset byte; from Special
                        ' or Scan, the face-mode bit is cleared and the same 16 is added.
                        playerData(Edited_Mode4_Offset) += 16

                    ElseIf (tmp1 = 1) Then
                        playerData(Face_Mode_Offset) -= 32
                        playerData(Edited_Mode4_Offset) += 16

                    ElseIf (tmp1 = 4) Then
                        playerData(Face_Mode_Offset) -= 128
                        playerData(Edited_Mode4_Offset) += 16

                    End If

                Case "Scan"
                    ' From Default, setting bit 7 alone gives tmp1 = 4. From Build, bit 7 is set
                    ' and the Edited_Mode4_Offset field is lowered by 16 so the state no longer
                    ' reads as Build.
                    If (tmp1 = 0) And (tmp3 = 0) Then
                        playerData(Face_Mode_Offset) += 128

                    ElseIf (tmp1 = 0) And (tmp3 > 0) Then
                        playerData(Face_Mode_Offset) += 128
                        playerData(Edited_Mode4_Offset) -= 16

                    ElseIf (tmp1 = 1) Then
                        ' From Special, adding 96 to a byte whose top three bits are 001 turns
                        ' them into 100: 49 + 96 = 145, so tmp1 = 4.
                        playerData(Face_Mode_Offset) += 96
                    End If

            End Select


        End Set

    End Property


    ''' <summary>
    ''' Exposes the whole Hair_Mode_Offset byte as a string. Get converts the byte to its decimal
    ''' text, such as "64", and Set converts the text back to a byte, so the string must be a number
    ''' from 0 to 255.
    ''' </summary>
    Public Property Activation_Hair() As String
        Get
            Return playerData(Hair_Mode_Offset)
        End Get
        Set(value As String)
            playerData(Hair_Mode_Offset) = value
        End Set

    End Property

    ''' <summary>
    ''' Same whole-byte string view of the Face_Mode_Offset byte, which holds the bits that FaceMode
    ''' and HasLinkedFace decode; writing it replaces all eight bits at once.
    ''' </summary>
    Public Property Activation_Face() As String
        Get
            Return playerData(Face_Mode_Offset)
        End Get
        Set(value As String)
            playerData(Face_Mode_Offset) = value
        End Set

    End Property


    ''' <summary>
    ''' Bit 7 of the Untucked_Shirt_Offset byte: \ 128 yields 0 or 1, and the setter moves 128 only
    ''' when the bit changes.
    ''' </summary>
    Public Property Untucked_shirt() As Boolean
        Get
            'Renvoi True si False
            Dim tmp1 As Integer
            tmp1 = playerData(Untucked_Shirt_Offset) \ 128
            If (tmp1 > 0) Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(value As Boolean)
            Dim tmp1 As Integer
            tmp1 = playerData(Untucked_Shirt_Offset) \ 128
            If (value = True And tmp1 < 1) Then
                playerData(Untucked_Shirt_Offset) += 128
            ElseIf (value = False And tmp1 > 0) Then
                playerData(Untucked_Shirt_Offset) -= 128
            End If
        End Set
    End Property

    ''' <summary>
    ''' Upper six bits (2..7) of the byte, so \ 4 gives 0..63. The setter swaps them for value * 4
    ''' and keeps bits 0..1. Example: byte 203 reads 50; setting 10 gives 203 - 200 + 40 = 43.
    ''' </summary>
    Public Property Boot() As Integer
        Get
            'SBW=4
            Dim tmp1 As Integer
            tmp1 = playerData(Boots_Offset) \ 4
            Return tmp1
        End Get
        Set(value As Integer)
            Dim tmp1 As Integer
            tmp1 = playerData(Boots_Offset) \ 4
            playerData(Boots_Offset) = playerData(Boots_Offset) - (tmp1 * 4) + (value * 4)
        End Set
    End Property

    ''' <summary>
    ''' Bit 1 (value 2): the Mod chain from 128 down to 4 reduces to Mod 4, and \ 2 drops bit 0.
    ''' </summary>
    Public Property Tape() As Boolean
        Get
            'SBW=2
            Dim tmp1, tmp2, tmp3, tmp4, tmp5, tmp6, tmp7 As Integer
            tmp1 = playerData(Tape_Offset) Mod 128
            tmp2 = tmp1 Mod 64
            tmp3 = tmp2 Mod 32
            tmp4 = tmp3 Mod 16
            tmp5 = tmp4 Mod 8
            tmp6 = tmp5 Mod 4
            tmp7 = tmp6 \ 2

            If (tmp7 > 0) Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(value As Boolean)
            Dim tmp1, tmp2, tmp3, tmp4, tmp5, tmp6, tmp7 As Integer
            tmp1 = playerData(Tape_Offset) Mod 128
            tmp2 = tmp1 Mod 64
            tmp3 = tmp2 Mod 32
            tmp4 = tmp3 Mod 16
            tmp5 = tmp4 Mod 8
            tmp6 = tmp5 Mod 4
            tmp7 = tmp6 \ 2

            If (value = True And tmp7 < 1) Then
                playerData(Tape_Offset) += 2
            ElseIf (value = False And tmp7 > 0) Then
                playerData(Tape_Offset) -= 2
            End If
        End Set
    End Property

    ''' <summary>
    ''' Bit 7 of the Gloves_Offset byte, with the same guarded add or subtract of 128 as the other
    ''' top-bit flags.
    ''' </summary>
    Public Property Gloves() As Boolean
        Get
            Dim tmp1 As Integer
            tmp1 = playerData(Gloves_Offset) \ 128
            If (tmp1 > 0) Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(value As Boolean)
            Dim tmp1 As Integer
            tmp1 = playerData(Gloves_Offset) \ 128
            If (value = True And tmp1 < 1) Then
                playerData(Gloves_Offset) += 128
            ElseIf (value = False And tmp1 > 0) Then
                playerData(Gloves_Offset) -= 128
            End If
        End Set
    End Property

    ''' <summary>
    ''' Bit 0: the chain of Mod down to 2 reduces to a single Mod 2, so odd bytes read True.
    ''' </summary>
    Public Property WristbandRight() As Boolean
        Get
            'SBW=1
            Dim tmp1, tmp2, tmp3, tmp4, tmp5, tmp6, tmp7 As Integer
            tmp1 = playerData(Wristband_Right_Offset) Mod 128
            tmp2 = tmp1 Mod 64
            tmp3 = tmp2 Mod 32
            tmp4 = tmp3 Mod 16
            tmp5 = tmp4 Mod 8
            tmp6 = tmp5 Mod 4
            tmp7 = tmp6 Mod 2

            If (tmp7 > 0) Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(value As Boolean)
            Dim tmp1, tmp2, tmp3, tmp4, tmp5, tmp6, tmp7 As Integer
            tmp1 = playerData(Wristband_Right_Offset) Mod 128
            tmp2 = tmp1 Mod 64
            tmp3 = tmp2 Mod 32
            tmp4 = tmp3 Mod 16
            tmp5 = tmp4 Mod 8
            tmp6 = tmp5 Mod 4
            tmp7 = tmp6 Mod 2

            If (value = True And tmp7 < 1) Then
                playerData(Wristband_Right_Offset) += 1
            ElseIf (value = False And tmp7 > 0) Then
                playerData(Wristband_Right_Offset) -= 1
            End If
        End Set
    End Property

    ''' <summary>
    ''' Low three bits give 0..7, since the Mod chain reduces to Mod 8; the setter keeps bits 3..7
    ''' and expects a value of 0..7.
    ''' </summary>
    Public Property WristbandRightColour() As Integer
        Get
            'SBW=1
            Dim tmp1, tmp2, tmp3, tmp4, tmp5 As Integer
            tmp1 = playerData(Wristband_Right_Color_Offset) Mod 128
            tmp2 = tmp1 Mod 64
            tmp3 = tmp2 Mod 32
            tmp4 = tmp3 Mod 16
            tmp5 = tmp4 Mod 8

            Return tmp5

        End Get
        Set(value As Integer)
            Dim tmp1, tmp2, tmp3, tmp4, tmp5 As Integer
            tmp1 = playerData(Wristband_Right_Color_Offset) Mod 128
            tmp2 = tmp1 Mod 64
            tmp3 = tmp2 Mod 32
            tmp4 = tmp3 Mod 16
            tmp5 = tmp4 Mod 8
            playerData(Wristband_Right_Color_Offset) = playerData(Wristband_Right_Color_Offset) - (tmp5 * 1) + (value * 1)
        End Set
    End Property

    ''' <summary>
    ''' Bit 5 (value 32): Mod 64 drops bits 6 and 7, and \ 32 drops bits 0..4.
    ''' </summary>
    Public Property WristbandLeft() As Boolean
        Get
            'SBW=32
            Dim tmp1, tmp2, tmp3 As Integer
            tmp1 = playerData(Wristband_Left_Offset) Mod 128
            tmp2 = tmp1 Mod 64
            tmp3 = tmp2 \ 32
            If (tmp3 > 0) Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(value As Boolean)
            Dim tmp1, tmp2, tmp3 As Integer
            tmp1 = playerData(Wristband_Left_Offset) Mod 128
            tmp2 = tmp1 Mod 64
            tmp3 = tmp2 \ 32
            If (value = True And tmp3 < 1) Then
                playerData(Wristband_Left_Offset) += 32
            ElseIf (value = False And tmp3 > 0) Then
                playerData(Wristband_Left_Offset) -= 32
            End If
        End Set
    End Property

    ''' <summary>
    ''' Bits 2..4 of the byte: Mod 32 keeps bits 0..4 and \ 4 drops bits 0..1, giving 0..7. Example:
    ''' byte 93 gives 93 Mod 32 = 29, then \ 4 = 7.
    ''' </summary>
    Public Property WristbandLeftColour() As Integer
        Get
            'SBW=4
            Dim tmp1, tmp2, tmp3 As Integer
            tmp1 = playerData(Wristband_Left_Color_Offset) Mod 128
            tmp2 = tmp1 Mod 64
            tmp3 = tmp2 Mod 32
            Return tmp3 \ 4
        End Get
        Set(value As Integer)
            Dim tmp1, tmp2, tmp3 As Integer
            tmp1 = playerData(Wristband_Left_Color_Offset) Mod 128
            tmp2 = tmp1 Mod 64
            tmp3 = tmp2 Mod 32
            tmp3 = tmp3 \ 4
            ' Replaces bits 2..4 with value * 4, leaving bits 0..1 and 5..7 unchanged.
            playerData(Wristband_Left_Color_Offset) = playerData(Wristband_Left_Color_Offset) - (tmp3 * 4) + (value * 4)
        End Set
    End Property

    ''' <summary>
    ''' Bit 5 of Undershorts_Offset, tested and toggled the same way as WristbandLeft.
    ''' </summary>
    Public Property Undershorts() As Boolean
        Get
            'SBW=32
            Dim tmp1, tmp2, tmp3 As Integer
            tmp1 = playerData(Undershorts_Offset) Mod 128
            tmp2 = tmp1 Mod 64
            tmp3 = tmp2 \ 32

            If (tmp3 > 0) Then
                Return True
            Else
                Return False
            End If

        End Get
        Set(value As Boolean)
            Dim tmp1, tmp2, tmp3 As Integer
            tmp1 = playerData(Undershorts_Offset) Mod 128
            tmp2 = tmp1 Mod 64
            tmp3 = tmp2 \ 32

            If (value = True And tmp3 < 1) Then
                playerData(Undershorts_Offset) += 32
            ElseIf (value = False And tmp3 > 0) Then
                playerData(Undershorts_Offset) -= 32
            End If
        End Set
    End Property

    ''' <summary>
    ''' Bits 4..6: Mod 128 drops bit 7 and \ 16 drops the low nibble, giving 0..7.
    ''' </summary>
    Public Property UndershortsColour() As Integer
        Get
            'SBW=4
            Dim tmp1, tmp2 As Integer
            tmp1 = playerData(Undershorts_Color_Offset) Mod 128
            tmp2 = tmp1 \ 16
            Return tmp2


        End Get
        Set(value As Integer)
            Dim tmp1, tmp2 As Integer
            tmp1 = playerData(Undershorts_Color_Offset) Mod 128
            tmp2 = tmp1 \ 16
            ' Writes value * 16 in place of bits 4..6; bit 7 and the low nibble are kept.
            playerData(Undershorts_Color_Offset) = playerData(Undershorts_Color_Offset) - (tmp2 * 16) + (value * 16)
        End Set
    End Property

    ''' <summary>
    ''' Only bit 4 survives Mod 32 then \ 16, so this reads 0 or 1 although typed Integer, and the
    ''' setter expects 0 or 1 for the same reason.
    ''' </summary>
    Public Property UniformSocks() As Integer
        Get
            'SBW=4
            Dim tmp1, tmp2, tmp3 As Integer
            tmp1 = playerData(Uniform_Socks_Offset) Mod 128
            tmp2 = tmp1 Mod 64
            tmp3 = tmp2 Mod 32
            tmp3 = tmp3 \ 16
            Return tmp3
        End Get
        Set(value As Integer)
            Dim tmp1, tmp2, tmp3 As Integer
            tmp1 = playerData(Uniform_Socks_Offset) Mod 128
            tmp2 = tmp1 Mod 64
            tmp3 = tmp2 Mod 32
            tmp3 = tmp3 \ 16
            playerData(Uniform_Socks_Offset) = playerData(Uniform_Socks_Offset) - (tmp3 * 16) + (value * 16)
        End Set
    End Property

    ''' <summary>
    ''' Top two bits give 0..3; bits 0..5 are preserved when the setter writes value * 64.
    ''' </summary>
    Public Property UniformSleeves() As Integer
        Get
            'SBW=64
            Dim tmp1 As Integer
            tmp1 = playerData(Uniform_Sleeves_Offset) \ 64
            Return tmp1
        End Get
        Set(value As Integer)
            Dim tmp1 As Integer
            tmp1 = playerData(Uniform_Sleeves_Offset) \ 64
            playerData(Uniform_Sleeves_Offset) = playerData(Uniform_Sleeves_Offset) - (tmp1 * 64) + (value * 64)
        End Set
    End Property

    ''' <summary>
    ''' Bit 7 of Tight_Kit_Offset, read and written exactly like Untucked_shirt but at its own
    ''' offset.
    ''' </summary>
    Public Property Tight_Kit() As Boolean
        Get
            'Renvoi True si False
            Dim tmp1 As Integer
            tmp1 = playerData(Tight_Kit_Offset) \ 128
            If (tmp1 > 0) Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(value As Boolean)
            Dim tmp1 As Integer
            tmp1 = playerData(Tight_Kit_Offset) \ 128
            If (value = True And tmp1 < 1) Then
                playerData(Tight_Kit_Offset) += 128
            ElseIf (value = False And tmp1 > 0) Then
                playerData(Tight_Kit_Offset) -= 128
            End If
        End Set
    End Property

    ''' <summary>
    ''' Bit 0 of Inners_Offset: the Mod chain ends in Mod 2, and the setter adds or removes 1 only
    ''' when the bit changes.
    ''' </summary>
    Public Property Inners() As Boolean
        Get
            'SBW=1
            Dim tmp1, tmp2, tmp3, tmp4, tmp5, tmp6, tmp7 As Integer
            tmp1 = playerData(Inners_Offset) Mod 128
            tmp2 = tmp1 Mod 64
            tmp3 = tmp2 Mod 32
            tmp4 = tmp3 Mod 16
            tmp5 = tmp4 Mod 8
            tmp6 = tmp5 Mod 4
            tmp7 = tmp6 Mod 2

            If (tmp7 > 0) Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(value As Boolean)
            Dim tmp1, tmp2, tmp3, tmp4, tmp5, tmp6, tmp7 As Integer
            tmp1 = playerData(Inners_Offset) Mod 128
            tmp2 = tmp1 Mod 64
            tmp3 = tmp2 Mod 32
            tmp4 = tmp3 Mod 16
            tmp5 = tmp4 Mod 8
            tmp6 = tmp5 Mod 4
            tmp7 = tmp6 Mod 2

            If (value = True And tmp7 < 1) Then
                playerData(Inners_Offset) += 1
            ElseIf (value = False And tmp7 > 0) Then
                playerData(Inners_Offset) -= 1
            End If
        End Set
    End Property

    ''' <summary>
    ''' Stored as an offset from 132: byte 50 reads 182, and setting 182 stores 50. Only values
    ''' 132..387 map to a byte.
    ''' </summary>
    Public Property Height() As Integer
        Get
            Return playerData(Height_Offset) + 132
        End Get
        Set(value As Integer)
            playerData(Height_Offset) = value - 132
        End Set
    End Property

    ''' <summary>
    ''' Stored as an offset from 30: byte 45 reads 75. Only values 30..285 map to a byte.
    ''' </summary>
    Public Property Weight() As Integer
        Get
            Return playerData(Weight_Offset) + 30
        End Get
        Set(value As Integer)
            playerData(Weight_Offset) = value - 30
        End Set
    End Property

    ''' <summary>
    ''' The low nibble is read as a signed value -7..7. Nibbles 0..7 are returned directly, and
    ''' 9..15 as y - 16, so 15 is -1 and 9 is -7. A nibble of 8 falls to Case Else and returns z,
    ''' which is never assigned and so is 0.
    ''' </summary>
    Public Property Neck_Lenght() As Integer
        Get
            'SBW=1
            Dim z As Integer
            Dim y As Integer
            y = playerData(Neck_Lenght_Offset) Mod 16

            Select Case y
                Case 0, 1, 2, 3, 4, 5, 6, 7
                    Return y
                Case 9, 10, 11, 12, 13, 14, 15
                    Return (y - 16)
                Case Else
                    Return z
            End Select
        End Get
        Set(value As Integer)
            Dim y As Integer
            y = playerData(Neck_Lenght_Offset) Mod 16
            ' Only -7..7 are written: a negative value is stored as 16 + value, so -3 becomes 13.
            ' Any other value leaves the byte unchanged, and the high nibble is always kept.
            Select Case value
                Case 0, 1, 2, 3, 4, 5, 6, 7
                    playerData(Neck_Lenght_Offset) = playerData(Neck_Lenght_Offset) - (y * 1) + (value * 1)
                Case -7, -6, -5, -4, -3, -2, -1
                    playerData(Neck_Lenght_Offset) = playerData(Neck_Lenght_Offset) - (y * 1) + ((16 + value) * 1)
            End Select
        End Set
    End Property

    ''' <summary>
    ''' High nibble (\ 16) decoded with the same signed rule as Neck_Lenght: 0..7 as is, 9..15 as y
    ''' - 16, and 8 as 0.
    ''' </summary>
    Public Property Neck_Size() As Integer
        Get
            'SBW=16
            Dim z As Integer
            Dim y As Integer
            y = playerData(Neck_Size_Offset) \ 16
            Select Case y
                Case 0, 1, 2, 3, 4, 5, 6, 7
                    Return y
                Case 9, 10, 11, 12, 13, 14, 15
                    Return (y - 16)
                Case Else
                    Return z
            End Select
        End Get
        Set(value As Integer)
            Dim y As Integer
            y = playerData(Neck_Size_Offset) \ 16
            ' Writes the nibble into bits 4..7: for -1, 15 * 16 = 240 replaces the old high
            ' nibble, and the low nibble stays.
            Select Case value
                Case 0, 1, 2, 3, 4, 5, 6, 7
                    playerData(Neck_Size_Offset) = playerData(Neck_Size_Offset) - (y * 16) + (value * 16)
                Case -7, -6, -5, -4, -3, -2, -1
                    playerData(Neck_Size_Offset) = playerData(Neck_Size_Offset) - (y * 16) + ((16 + value) * 16)
            End Select
        End Set
    End Property

    ''' <summary>
    ''' High nibble with the signed -7..7 scheme, identical in code to Neck_Size but at its own
    ''' offset.
    ''' </summary>
    Public Property Shoulder_Height() As Integer
        Get
            'SBW=16
            Dim z As Integer
            Dim y As Integer
            y = playerData(Shoulder_Height_Offset) \ 16
            Select Case y
                Case 0, 1, 2, 3, 4, 5, 6, 7
                    Return y
                Case 9, 10, 11, 12, 13, 14, 15
                    Return (y - 16)
                Case Else
                    Return z
            End Select
        End Get
        Set(value As Integer)
            Dim y As Integer
            y = playerData(Shoulder_Height_Offset) \ 16
            Select Case value
                Case 0, 1, 2, 3, 4, 5, 6, 7
                    playerData(Shoulder_Height_Offset) = playerData(Shoulder_Height_Offset) - (y * 16) + (value * 16)
                Case -7, -6, -5, -4, -3, -2, -1
                    playerData(Shoulder_Height_Offset) = playerData(Shoulder_Height_Offset) - (y * 16) + ((16 + value) * 16)
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Low nibble with the signed -7..7 scheme, identical in code to Neck_Lenght but at its own
    ''' offset; the setter ignores values outside -7..7.
    ''' </summary>
    Public Property Shoulder_Width() As Integer
        Get
            'SBW=1
            Dim z As Integer
            Dim y As Integer
            y = playerData(Shoulder_Width_Offset) Mod 16
            Select Case y
                Case 0, 1, 2, 3, 4, 5, 6, 7
                    Return y
                Case 9, 10, 11, 12, 13, 14, 15
                    Return (y - 16)
                Case Else
                    Return z
            End Select
        End Get
        Set(value As Integer)
            Dim y As Integer
            y = playerData(Shoulder_Width_Offset) Mod 16
            Select Case value
                Case 0, 1, 2, 3, 4, 5, 6, 7
                    playerData(Shoulder_Width_Offset) = playerData(Shoulder_Width_Offset) - (y * 1) + (value * 1)
                Case -7, -6, -5, -4, -3, -2, -1
                    playerData(Shoulder_Width_Offset) = playerData(Shoulder_Width_Offset) - (y * 1) + ((16 + value) * 1)
            End Select
        End Set
    End Property
End Class
