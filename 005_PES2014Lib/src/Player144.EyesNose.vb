' Reads and writes face settings for the eyes, ears and nose as small bit fields packed into the
' shared playerData byte array, each at the offset constant named in its property. A getter
' isolates its field by taking the byte, or a 16-bit word read with BitConverter, Mod a power of
' two to drop the higher bits, then integer-dividing by another power of two to drop the lower
' ones. Most fields are 4-bit values shown as -7 to 7, stored as a 4-bit two's complement nibble
' where 9 to 15 stand for -7 to -1. Every setter reads the current field, subtracts it at its
' scale and adds the new value at the same scale, so every other bit in the byte or word keeps its
' value. Word fields are written back by copying two bytes with Buffer.BlockCopy.
Partial Public Class Player144

#Region " Properties "

    ''' <summary>
    ''' A 4-bit field in bits 3 to 6 of its byte: Mod 128 drops bit 7 and the divide by 8 drops bits
    ''' 0 to 2. It is exposed as 1 to 16 rather than 0 to 15. For byte 154 (0x9A): 154 Mod 128 = 26,
    ''' 26 \ 8 = 3, returns 4.
    ''' </summary>
    Public Property Bottom_Eyelid() As Integer
        Get
            Dim a As Integer = playerData(Eyes_Bottom_Eyelid_Offset) Mod (127 + 1)
            Dim b As Integer = (a \ 8)
            Return (b + 1)
        End Get

        Set(ByVal value As Integer)
            Dim a As Integer = playerData(Eyes_Bottom_Eyelid_Offset) Mod (127 + 1)
            Dim b As Integer = (a \ 8)
            ' Subtracting b * 8 clears bits 3 to 6 and adding (value - 1) * 8 stores the new
            ' field, leaving bits 0 to 2 and bit 7 as they were. Only value 1 to 16 keeps value -
            ' 1 inside the 0 to 15 field; other values spill into bit 7 or push the sum outside 0
            ' to 255, which CByte cannot hold.
            playerData(Eyes_Bottom_Eyelid_Offset) = CByte(playerData(Eyes_Bottom_Eyelid_Offset) - (b * 8) + ((value - 1) * 8))
        End Set
    End Property

    ''' <summary>
    ''' The field is the high nibble (byte \ 16). Nibbles 0 to 7 read as 0 to 7 and nibbles 9 to 15
    ''' as -7 to -1. Nibble 8 falls into the empty Case Else, so the Get ends without a Return and
    ''' VB gives the Integer default, 0.
    ''' </summary>
    Public Property Eye_Shape() As Integer
        Get
            Dim b As Integer = playerData(Eyes_Eye_Shape_Offset) \ 16

            Select Case b
                Case 0 To 7
                    Return b

                Case 9 To 15
                    Return (b - 16)

                Case Else

            End Select
        End Get

        Set(ByVal value As Integer)
            ' a is the old high nibble; subtracting a * 16 clears bits 4 to 7 while the low nibble
            ' stays intact.
            Dim a As Integer = (playerData(Eyes_Eye_Shape_Offset) \ 16)

            Select Case value
                Case 0 To 7
                    playerData(Eyes_Eye_Shape_Offset) = CByte(playerData(Eyes_Eye_Shape_Offset) _
                                                                      - (a * 16) + (value * 16))

                ' A negative value is stored as 16 + value. For -3 this is 13: byte 0x25 becomes
                ' 0x25 - 0x20 + 0xD0 = 0xD5, and the getter reads 13 back as 13 - 16 = -3.
                Case -7 To -1
                    playerData(Eyes_Eye_Shape_Offset) = CByte(playerData(Eyes_Eye_Shape_Offset) _
                                                                      - (a * 16) + ((16 + value) * 16))

                ' Values outside -7 to 7, including -8, match no case and leave the byte
                ' unchanged.
                Case Else
            End Select
        End Set
    End Property

    ''' <summary>
    ''' A signed 4-bit field in bits 2 to 5: Mod 64 drops bits 6 and 7, and the divide by 4 drops
    ''' bits 0 and 1. For byte 244 (0xF4): 244 Mod 64 = 52, 52 \ 4 = 13, returns 13 - 16 = -3.
    ''' Nibble 8 reads as 0 through the empty Case Else.
    ''' </summary>
    Public Property Eye_Size_Upper() As Integer
        Get
            Dim a As Integer = playerData(Eyes_Size_Upper_Offset) Mod (63 + 1)
            Dim b As Integer = (a \ 4)

            Select Case b
                Case 0 To 7
                    Return b

                Case 9 To 15
                    Return (b - 16)

                Case Else

            End Select
        End Get

        Set(ByVal value As Integer)
            Dim a As Integer = playerData(Eyes_Size_Upper_Offset) Mod (63 + 1)
            Dim b As Integer = (a \ 4)

            ' Working at a scale of 4 replaces only bits 2 to 5, so bits 0, 1, 6 and 7 survive the
            ' write.
            Select Case value
                Case 0 To 7
                    playerData(Eyes_Size_Upper_Offset) = CByte(playerData(Eyes_Size_Upper_Offset) _
                                                                      - (b * 4) + (value * 4))

                Case -7 To -1
                    playerData(Eyes_Size_Upper_Offset) = CByte(playerData(Eyes_Size_Upper_Offset) _
                                                                      - (b * 4) + ((16 + value) * 4))

                Case Else
            End Select
        End Set
    End Property

    ''' <summary>
    ''' The field spans two bytes, so it reads a 16-bit word. Each modulus in the chain divides the
    ''' one before, so the chain ends at the same result as a single Mod 1024. Dividing by 64 then
    ''' leaves bits 6 to 9 of the word. With BitConverter's machine byte order on little-endian
    ''' hardware, these are bits 6 and 7 of the byte at the offset and bits 0 and 1 of the next
    ''' byte. For word 832: 832 \ 64 = 13, returns -3.
    ''' </summary>
    Public Property Eye_Size_Lower() As Integer
        Get
            Dim a As Integer = BitConverter.ToUInt16(playerData, Eyes_Size_Lower_Offset) Mod (32767 + 1)
            Dim b As Integer = a Mod (16383 + 1)
            Dim c As Integer = b Mod (8191 + 1)
            Dim d As Integer = c Mod (4095 + 1)
            Dim e As Integer = d Mod (2047 + 1)
            Dim f As Integer = e Mod (1023 + 1)
            Dim i As Integer = (f \ 64)

            Select Case i
                Case 0 To 7
                    Return i

                Case 9 To 15
                    Return (i - 16)

                Case Else

            End Select
        End Get

        Set(ByVal value As Integer)
            Dim a As Integer = BitConverter.ToUInt16(playerData, Eyes_Size_Lower_Offset) Mod (32767 + 1)
            Dim b As Integer = a Mod (16383 + 1)
            Dim c As Integer = b Mod (8191 + 1)
            Dim d As Integer = c Mod (4095 + 1)
            Dim e As Integer = d Mod (2047 + 1)
            Dim f As Integer = e Mod (1023 + 1)
            Dim i As Integer = (f \ 64)

            Dim j As Integer
            ' j holds the whole word, so that k can be rebuilt with only bits 6 to 9 replaced.
            ' Because just that field changes, k stays within 0 to 65535.
            j = BitConverter.ToUInt16(playerData, Eyes_Size_Lower_Offset)
            Dim k As Integer

            Select Case value
                Case 0 To 7
                    k = (j - (i * 64) + (value * 64))
                    ' GetBytes on an Integer yields four bytes in the same machine order that
                    ' ToUInt16 used. Copying only the first two writes the low 16 bits of k back
                    ' over the word that was read, and the bytes after it are left alone.
                    Buffer.BlockCopy(BitConverter.GetBytes(k), 0, playerData, Eyes_Size_Lower_Offset, 2)

                Case -7 To -1
                    k = (j - (i * 64) + ((16 + value) * 64))
                    Buffer.BlockCopy(BitConverter.GetBytes(k), 0, playerData, Eyes_Size_Lower_Offset, 2)

                ' Any value outside -7 to 7 skips both writes, so the word is left as it was.
                Case Else
            End Select
        End Set
    End Property

    ''' <summary>
    ''' The same layout as Eye_Size_Lower: a signed nibble in bits 6 to 9 of the 16-bit word at its
    ''' own offset, with nibble 8 reading as 0.
    ''' </summary>
    Public Property Eye_Width() As Integer
        Get
            Dim a As Integer = BitConverter.ToUInt16(playerData, Eyes_Eye_Width_Offset) Mod (32767 + 1)
            Dim b As Integer = a Mod (16383 + 1)
            Dim c As Integer = b Mod (8191 + 1)
            Dim d As Integer = c Mod (4095 + 1)
            Dim e As Integer = d Mod (2047 + 1)
            Dim f As Integer = e Mod (1023 + 1)
            Dim i As Integer = (f \ 64)

            Select Case i
                Case 0 To 7
                    Return i

                Case 9 To 15
                    Return (i - 16)

                Case Else

            End Select
        End Get

        Set(ByVal value As Integer)
            Dim a As Integer = BitConverter.ToUInt16(playerData, Eyes_Eye_Width_Offset) Mod (32767 + 1)
            Dim b As Integer = a Mod (16383 + 1)
            Dim c As Integer = b Mod (8191 + 1)
            Dim d As Integer = c Mod (4095 + 1)
            Dim e As Integer = d Mod (2047 + 1)
            Dim f As Integer = e Mod (1023 + 1)
            Dim i As Integer = (f \ 64)

            Dim j As Integer
            j = BitConverter.ToUInt16(playerData, Eyes_Eye_Width_Offset)
            Dim k As Integer

            ' Values 0 to 7 are stored as is and -7 to -1 as 16 + value, each at a scale of 64.
            ' For example, -1 becomes nibble 15, adding 960 after the old field is removed.
            Select Case value
                Case 0 To 7
                    k = (j - (i * 64) + (value * 64))
                    Buffer.BlockCopy(BitConverter.GetBytes(k), 0, playerData, Eyes_Eye_Width_Offset, 2)

                Case -7 To -1
                    k = (j - (i * 64) + ((16 + value) * 64))
                    Buffer.BlockCopy(BitConverter.GetBytes(k), 0, playerData, Eyes_Eye_Width_Offset, 2)

                Case Else
            End Select
        End Set
    End Property

    ''' <summary>
    ''' The chain stops at Mod 2048 and divides by 128, so this field is bits 7 to 10 of the word.
    ''' On little-endian hardware that is bit 7 of the first byte and bits 0 to 2 of the second. For
    ''' word 1664: 1664 Mod 2048 = 1664, 1664 \ 128 = 13, returns -3.
    ''' </summary>
    Public Property Eye_Position_Height() As Integer
        Get
            Dim a As Integer = BitConverter.ToUInt16(playerData, Eyes_Eye_Position_Height_Offset) Mod (32767 + 1)
            Dim b As Integer = a Mod (16383 + 1)
            Dim c As Integer = b Mod (8191 + 1)
            Dim d As Integer = c Mod (4095 + 1)
            Dim e As Integer = d Mod (2047 + 1)
            Dim f As Integer = (e \ 128)

            Select Case f
                Case 0 To 7
                    Return f

                Case 9 To 15
                    Return (f - 16)

                Case Else

            End Select
        End Get

        Set(ByVal value As Integer)
            Dim a As Integer = BitConverter.ToUInt16(playerData, Eyes_Eye_Position_Height_Offset) Mod (32767 + 1)
            Dim b As Integer = a Mod (16383 + 1)
            Dim c As Integer = b Mod (8191 + 1)
            Dim d As Integer = c Mod (4095 + 1)
            Dim e As Integer = d Mod (2047 + 1)
            Dim f As Integer = (e \ 128)

            Dim g As Integer
            g = BitConverter.ToUInt16(playerData, Eyes_Eye_Position_Height_Offset)
            Dim h As Integer

            Select Case value
                Case 0 To 7
                    ' The scale here is 128 to match the bit 7 start, unlike the scale of 64 used
                    ' by the other word fields.
                    h = (g - (f * 128) + (value * 128))
                    Buffer.BlockCopy(BitConverter.GetBytes(h), 0, playerData, Eyes_Eye_Position_Height_Offset, 2)

                Case -7 To -1
                    h = (g - (f * 128) + ((16 + value) * 128))
                    Buffer.BlockCopy(BitConverter.GetBytes(h), 0, playerData, Eyes_Eye_Position_Height_Offset, 2)

                Case Else
            End Select
        End Set
    End Property

    ''' <summary>
    ''' A signed nibble in bits 1 to 4: c keeps bits 0 to 4 through Mod 32 and the divide by 2 drops
    ''' bit 0. For byte 26: 26 Mod 32 = 26, 26 \ 2 = 13, returns -3.
    ''' </summary>
    Public Property Eye_Position_Distance() As Integer
        Get
            Dim a As Integer = playerData(Eyes_Eye_Position_Distance_Offset) Mod (127 + 1)
            Dim b As Integer = a Mod (63 + 1)
            Dim c As Integer = a Mod (31 + 1)
            Dim d As Integer = (c \ 2)

            Select Case d
                Case 0 To 7
                    Return d

                Case 9 To 15
                    Return (d - 16)

                Case Else

            End Select
        End Get

        Set(ByVal value As Integer)
            Dim a As Integer = playerData(Eyes_Eye_Position_Distance_Offset) Mod (127 + 1)
            Dim b As Integer = a Mod (63 + 1)
            Dim c As Integer = a Mod (31 + 1)
            Dim d As Integer = (c \ 2)

            Select Case value
                Case 0 To 7
                    ' Working at a scale of 2 replaces bits 1 to 4 only, so bit 0 and bits 5 to 7
                    ' of the byte are kept.
                    playerData(Eyes_Eye_Position_Distance_Offset) = CByte(playerData(Eyes_Eye_Position_Distance_Offset) _
                                                                      - (d * 2) + (value * 2))

                Case -7 To -1
                    playerData(Eyes_Eye_Position_Distance_Offset) = CByte(playerData(Eyes_Eye_Position_Distance_Offset) _
                                                                      - (d * 2) + ((16 + value) * 2))

                Case Else
            End Select
        End Set
    End Property

    ''' <summary>
    ''' A signed nibble in the low four bits (Mod 16), leaving the high nibble to whatever else
    ''' shares the byte. For byte 0x3B: 11, returns 11 - 16 = -5.
    ''' </summary>
    Public Property Inner_Eye_Corner() As Integer
        Get
            Dim b As Integer = playerData(Eyes_Inner_Eye_Corner_Offset) Mod (15 + 1)

            Select Case b
                Case 0 To 7
                    Return b

                Case 9 To 15
                    Return (b - 16)

                Case Else

            End Select
        End Get

        Set(ByVal value As Integer)
            ' a is the current low nibble; subtracting it clears bits 0 to 3 before the new nibble
            ' is added. The multiply by 1 mirrors the shape of the scaled setters.
            Dim a As Integer = playerData(Eyes_Inner_Eye_Corner_Offset) Mod (15 + 1)

            Select Case value
                Case 0 To 7
                    playerData(Eyes_Inner_Eye_Corner_Offset) = CByte(playerData(Eyes_Inner_Eye_Corner_Offset) _
                                                                      - (a * 1) + (value * 1))

                Case -7 To -1
                    playerData(Eyes_Inner_Eye_Corner_Offset) = CByte(playerData(Eyes_Inner_Eye_Corner_Offset) _
                                                                      - (a * 1) + ((16 + value) * 1))

                Case Else
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Same low-nibble signed layout as Inner_Eye_Corner, applied to its own offset; nibble 8 reads
    ''' as 0.
    ''' </summary>
    Public Property Eye_Corner() As Integer
        Get
            Dim b As Integer = playerData(Eyes_Eye_Corner_Offset) Mod (15 + 1)

            Select Case b
                Case 0 To 7
                    Return b

                Case 9 To 15
                    Return (b - 16)

                Case Else

            End Select
        End Get

        Set(ByVal value As Integer)
            ' Only the low nibble is replaced; bits 4 to 7 come through unchanged.
            Dim a As Integer = playerData(Eyes_Eye_Corner_Offset) Mod (15 + 1)

            Select Case value
                Case 0 To 7
                    playerData(Eyes_Eye_Corner_Offset) = CByte(playerData(Eyes_Eye_Corner_Offset) _
                                                                      - (a * 1) + (value * 1))

                Case -7 To -1
                    playerData(Eyes_Eye_Corner_Offset) = CByte(playerData(Eyes_Eye_Corner_Offset) _
                                                                      - (a * 1) + ((16 + value) * 1))

                Case Else
            End Select
        End Set
    End Property

    ''' <summary>
    ''' A low-nibble signed field: 0 to 7 as is, 9 to 15 as -7 to -1, with out-of-range writes
    ''' ignored.
    ''' </summary>
    Public Property Eyes_Depth() As Integer
        Get
            Dim b As Integer = playerData(Eyes_Depth_Offset) Mod (15 + 1)

            Select Case b
                Case 0 To 7
                    Return b

                Case 9 To 15
                    Return (b - 16)

                Case Else

            End Select
        End Get

        Set(ByVal value As Integer)
            Dim a As Integer = playerData(Eyes_Depth_Offset) Mod (15 + 1)

            Select Case value
                Case 0 To 7
                    playerData(Eyes_Depth_Offset) = CByte(playerData(Eyes_Depth_Offset) _
                                                                      - (a * 1) + (value * 1))

                Case -7 To -1
                    playerData(Eyes_Depth_Offset) = CByte(playerData(Eyes_Depth_Offset) _
                                                                      - (a * 1) + ((16 + value) * 1))

                Case Else
            End Select
        End Set
    End Property

    ''' <summary>
    ''' A signed nibble in bits 2 to 5, the same as Eye_Size_Upper. Mod 128 followed by Mod 64
    ''' leaves the same result as Mod 64 alone.
    ''' </summary>
    Public Property Eyes_Pupil_Size() As Integer
        Get
            Dim a As Integer = playerData(Eyes_Pupil_Size_Offset) Mod (127 + 1)
            Dim b As Integer = a Mod (63 + 1)
            Dim c As Integer = (b \ 4)

            Select Case c
                Case 0 To 7
                    Return c

                Case 9 To 15
                    Return (c - 16)

                Case Else

            End Select
        End Get

        Set(ByVal value As Integer)
            Dim a As Integer = playerData(Eyes_Pupil_Size_Offset) Mod (127 + 1)
            Dim b As Integer = a Mod (63 + 1)
            Dim c As Integer = (b \ 4)

            ' Values are written at a scale of 4; for -2 the stored nibble is 14, adding 56 after
            ' the old field is subtracted.
            Select Case value
                Case 0 To 7
                    playerData(Eyes_Pupil_Size_Offset) = CByte(playerData(Eyes_Pupil_Size_Offset) _
                                                                      - (c * 4) + (value * 4))

                Case -7 To -1
                    playerData(Eyes_Pupil_Size_Offset) = CByte(playerData(Eyes_Pupil_Size_Offset) _
                                                                      - (c * 4) + ((16 + value) * 4))

                Case Else
            End Select
        End Set
    End Property

    ''' <summary>
    ''' A signed nibble in bits 6 to 9 of a 16-bit word, read and written like Eye_Size_Lower.
    ''' </summary>
    Public Property Eyes_Pupil_Position_Vert() As Integer
        Get
            Dim a As Integer = BitConverter.ToUInt16(playerData, Eyes_Pupil_Position_Vert_Offset) Mod (32767 + 1)
            Dim b As Integer = a Mod (16383 + 1)
            Dim c As Integer = b Mod (8191 + 1)
            Dim d As Integer = c Mod (4095 + 1)
            Dim e As Integer = d Mod (2047 + 1)
            Dim f As Integer = e Mod (1023 + 1)
            Dim i As Integer = (f \ 64)

            Select Case i
                Case 0 To 7
                    Return i

                Case 9 To 15
                    Return (i - 16)

                Case Else

            End Select
        End Get

        Set(ByVal value As Integer)
            Dim a As Integer = BitConverter.ToUInt16(playerData, Eyes_Pupil_Position_Vert_Offset) Mod (32767 + 1)
            Dim b As Integer = a Mod (16383 + 1)
            Dim c As Integer = b Mod (8191 + 1)
            Dim d As Integer = c Mod (4095 + 1)
            Dim e As Integer = d Mod (2047 + 1)
            Dim f As Integer = e Mod (1023 + 1)
            Dim i As Integer = (f \ 64)

            Dim j As Integer
            j = BitConverter.ToUInt16(playerData, Eyes_Pupil_Position_Vert_Offset)
            Dim k As Integer

            Select Case value
                Case 0 To 7
                    k = (j - (i * 64) + (value * 64))
                    ' Only the first two of the four bytes from GetBytes are copied back, so the
                    ' write stays within this word.
                    Buffer.BlockCopy(BitConverter.GetBytes(k), 0, playerData, Eyes_Pupil_Position_Vert_Offset, 2)

                Case -7 To -1
                    k = (j - (i * 64) + ((16 + value) * 64))
                    Buffer.BlockCopy(BitConverter.GetBytes(k), 0, playerData, Eyes_Pupil_Position_Vert_Offset, 2)

                Case Else
            End Select
        End Set
    End Property

    ''' <summary>
    ''' A high-nibble signed field, like Eye_Shape: byte \ 16 gives 0 to 15, and 9 to 15 read as -7
    ''' to -1.
    ''' </summary>
    Public Property Eyes_Pupil_Position_Hori() As Integer
        Get
            Dim b As Integer = playerData(Eyes_Pupil_Position_Hori_Offset) \ 16

            Select Case b
                Case 0 To 7
                    Return b

                Case 9 To 15
                    Return (b - 16)

                Case Else

            End Select
        End Get

        Set(ByVal value As Integer)
            ' Subtracting a * 16 clears bits 4 to 7 and keeps the low nibble for the next step.
            Dim a As Integer = (playerData(Eyes_Pupil_Position_Hori_Offset) \ 16)

            Select Case value
                Case 0 To 7
                    playerData(Eyes_Pupil_Position_Hori_Offset) = CByte(playerData(Eyes_Pupil_Position_Hori_Offset) _
                                                                      - (a * 16) + (value * 16))

                Case -7 To -1
                    playerData(Eyes_Pupil_Position_Hori_Offset) = CByte(playerData(Eyes_Pupil_Position_Hori_Offset) _
                                                                      - (a * 16) + ((16 + value) * 16))

                Case Else
            End Select
        End Set
    End Property

    ''' <summary>
    ''' A single bit, bit 5: Mod 64 keeps bits 0 to 5 and the divide by 32 leaves only bit 5, so the
    ''' result is 0 or 1 with no sign mapping. For byte 106: 106 Mod 64 = 42, 42 \ 32 = 1.
    ''' </summary>
    Public Property EyesColor1() As Integer
        Get
            Dim a As Integer = playerData(Eyes_Eye_Brightness_Offset) Mod (127 + 1)
            Dim b As Integer = a Mod (63 + 1)
            Dim c As Integer = (b \ 32)
            Return c
        End Get

        Set(ByVal value As Integer)
            Dim a As Integer = playerData(Eyes_Eye_Brightness_Offset) Mod (127 + 1)
            Dim b As Integer = a Mod (63 + 1)
            Dim c As Integer = (b \ 32)
            ' Only value 0 or 1 stays inside bit 5. There is no range check, so 2 would add 64 and
            ' land in bit 6 instead.
            playerData(Eyes_Eye_Brightness_Offset) = CByte(playerData(Eyes_Eye_Brightness_Offset) - (c * 32) + (value * 32))

        End Set
    End Property

    ''' <summary>
    ''' The low nibble (the Mod chain ends at Mod 16), shown as 1 to 16 by adding 1. For byte 0x4F:
    ''' 15 + 1 = 16.
    ''' </summary>
    Public Property EyesColor2() As Integer
        Get
            Dim a As Integer = playerData(Eyes_Pupil_Color_Offset) Mod (127 + 1)
            Dim b As Integer = a Mod (63 + 1)
            Dim c As Integer = b Mod (31 + 1)
            Dim d As Integer = c Mod (15 + 1)
            Return (d + 1)
        End Get

        Set(ByVal value As Integer)
            Dim a As Integer = playerData(Eyes_Pupil_Color_Offset) Mod (127 + 1)
            Dim b As Integer = a Mod (63 + 1)
            Dim c As Integer = b Mod (31 + 1)
            Dim d As Integer = c Mod (15 + 1)
            ' Stores value - 1 in the low nibble after clearing it. Only 1 to 16 fits; other
            ' values carry into bit 4 or make the sum leave the byte range.
            playerData(Eyes_Pupil_Color_Offset) = CByte(playerData(Eyes_Pupil_Color_Offset) - (d * 1) + ((value - 1) * 1))

        End Set
    End Property

    ''' <summary>
    ''' A signed nibble in bits 6 to 9 of the word at Ears_Ear_Shape_Offset, decoded and encoded
    ''' like Eye_Size_Lower.
    ''' </summary>
    Public Property Ear_Shape_Offset() As Integer
        Get
            Dim a As Integer = BitConverter.ToUInt16(playerData, Ears_Ear_Shape_Offset) Mod (32767 + 1)
            Dim b As Integer = a Mod (16383 + 1)
            Dim c As Integer = b Mod (8191 + 1)
            Dim d As Integer = c Mod (4095 + 1)
            Dim e As Integer = d Mod (2047 + 1)
            Dim f As Integer = e Mod (1023 + 1)
            Dim i As Integer = (f \ 64)

            Select Case i
                Case 0 To 7
                    Return i

                Case 9 To 15
                    Return (i - 16)

                Case Else

            End Select
        End Get

        Set(ByVal value As Integer)
            Dim a As Integer = BitConverter.ToUInt16(playerData, Ears_Ear_Shape_Offset) Mod (32767 + 1)
            Dim b As Integer = a Mod (16383 + 1)
            Dim c As Integer = b Mod (8191 + 1)
            Dim d As Integer = c Mod (4095 + 1)
            Dim e As Integer = d Mod (2047 + 1)
            Dim f As Integer = e Mod (1023 + 1)
            Dim i As Integer = (f \ 64)

            Dim j As Integer
            j = BitConverter.ToUInt16(playerData, Ears_Ear_Shape_Offset)
            Dim k As Integer

            Select Case value
                Case 0 To 7
                    ' Subtracting i * 64 and adding the new field at the same scale preserves bits
                    ' 0 to 5 and 10 to 15 of the word.
                    k = (j - (i * 64) + (value * 64))
                    Buffer.BlockCopy(BitConverter.GetBytes(k), 0, playerData, Ears_Ear_Shape_Offset, 2)

                Case -7 To -1
                    k = (j - (i * 64) + ((16 + value) * 64))
                    Buffer.BlockCopy(BitConverter.GetBytes(k), 0, playerData, Ears_Ear_Shape_Offset, 2)

                Case Else
            End Select
        End Set
    End Property

    ''' <summary>
    ''' A high-nibble signed field read as byte \ 16; nibble 8 reads as 0.
    ''' </summary>
    Public Property Ears_Size_Lenght() As Integer
        Get
            Dim b As Integer = playerData(Ears_Size_Lenght_Offset) \ 16

            Select Case b
                Case 0 To 7
                    Return b

                Case 9 To 15
                    Return (b - 16)

                Case Else

            End Select
        End Get

        Set(ByVal value As Integer)
            ' a is the current high nibble, so removing a * 16 leaves the low nibble for the new
            ' value to be added on top.
            Dim a As Integer = (playerData(Ears_Size_Lenght_Offset) \ 16)

            Select Case value
                Case 0 To 7
                    playerData(Ears_Size_Lenght_Offset) = CByte(playerData(Ears_Size_Lenght_Offset) _
                                                                      - (a * 16) + (value * 16))

                Case -7 To -1
                    playerData(Ears_Size_Lenght_Offset) = CByte(playerData(Ears_Size_Lenght_Offset) _
                                                                      - (a * 16) + ((16 + value) * 16))

                Case Else
            End Select
        End Set
    End Property

    ''' <summary>
    ''' A signed nibble in bits 6 to 9 of a 16-bit word, spanning the byte at the offset and the one
    ''' after it.
    ''' </summary>
    Public Property Ears_Size_Width() As Integer
        Get
            Dim a As Integer = BitConverter.ToUInt16(playerData, Ears_Size_Width_Offset) Mod (32767 + 1)
            Dim b As Integer = a Mod (16383 + 1)
            Dim c As Integer = b Mod (8191 + 1)
            Dim d As Integer = c Mod (4095 + 1)
            Dim e As Integer = d Mod (2047 + 1)
            Dim f As Integer = e Mod (1023 + 1)
            Dim i As Integer = (f \ 64)

            Select Case i
                Case 0 To 7
                    Return i

                Case 9 To 15
                    Return (i - 16)

                Case Else

            End Select
        End Get

        Set(ByVal value As Integer)
            Dim a As Integer = BitConverter.ToUInt16(playerData, Ears_Size_Width_Offset) Mod (32767 + 1)
            Dim b As Integer = a Mod (16383 + 1)
            Dim c As Integer = b Mod (8191 + 1)
            Dim d As Integer = c Mod (4095 + 1)
            Dim e As Integer = d Mod (2047 + 1)
            Dim f As Integer = e Mod (1023 + 1)
            Dim i As Integer = (f \ 64)

            Dim j As Integer
            j = BitConverter.ToUInt16(playerData, Ears_Size_Width_Offset)
            Dim k As Integer

            ' A value of -7 to 7 except 0's sign-free cases maps as 0 to 7 stored directly and -7
            ' to -1 stored as 9 to 15; anything else writes nothing.
            Select Case value
                Case 0 To 7
                    k = (j - (i * 64) + (value * 64))
                    Buffer.BlockCopy(BitConverter.GetBytes(k), 0, playerData, Ears_Size_Width_Offset, 2)

                Case -7 To -1
                    k = (j - (i * 64) + ((16 + value) * 64))
                    Buffer.BlockCopy(BitConverter.GetBytes(k), 0, playerData, Ears_Size_Width_Offset, 2)

                Case Else
            End Select
        End Set
    End Property

    ''' <summary>
    ''' A high-nibble signed field: 0 to 7 as is, and 9 to 15 read as value minus 16.
    ''' </summary>
    Public Property Nose_Depth_Size1() As Integer
        Get
            Dim b As Integer = playerData(Nose_Nose_Depth_Size1_Offset) \ 16

            Select Case b
                Case 0 To 7
                    Return b

                Case 9 To 15
                    Return (b - 16)

                Case Else

            End Select
        End Get

        Set(ByVal value As Integer)
            Dim a As Integer = (playerData(Nose_Nose_Depth_Size1_Offset) \ 16)

            Select Case value
                Case 0 To 7
                    playerData(Nose_Nose_Depth_Size1_Offset) = CByte(playerData(Nose_Nose_Depth_Size1_Offset) _
                                                                      - (a * 16) + (value * 16))

                Case -7 To -1
                    playerData(Nose_Nose_Depth_Size1_Offset) = CByte(playerData(Nose_Nose_Depth_Size1_Offset) _
                                                                      - (a * 16) + ((16 + value) * 16))

                Case Else
            End Select
        End Set
    End Property

    ''' <summary>
    ''' A signed nibble in bits 6 to 9 of the 16-bit word at Nose_Nose_Depth_Size2_Offset.
    ''' </summary>
    Public Property Nose_Depth_Size2() As Integer
        Get
            Dim a As Integer = BitConverter.ToUInt16(playerData, Nose_Nose_Depth_Size2_Offset) Mod (32767 + 1)
            Dim b As Integer = a Mod (16383 + 1)
            Dim c As Integer = b Mod (8191 + 1)
            Dim d As Integer = c Mod (4095 + 1)
            Dim e As Integer = d Mod (2047 + 1)
            Dim f As Integer = e Mod (1023 + 1)
            Dim i As Integer = (f \ 64)

            Select Case i
                Case 0 To 7
                    Return i

                Case 9 To 15
                    Return (i - 16)

                Case Else

            End Select
        End Get

        Set(ByVal value As Integer)
            Dim a As Integer = BitConverter.ToUInt16(playerData, Nose_Nose_Depth_Size2_Offset) Mod (32767 + 1)
            Dim b As Integer = a Mod (16383 + 1)
            Dim c As Integer = b Mod (8191 + 1)
            Dim d As Integer = c Mod (4095 + 1)
            Dim e As Integer = d Mod (2047 + 1)
            Dim f As Integer = e Mod (1023 + 1)
            Dim i As Integer = (f \ 64)

            Dim j As Integer
            j = BitConverter.ToUInt16(playerData, Nose_Nose_Depth_Size2_Offset)
            Dim k As Integer

            Select Case value
                Case 0 To 7
                    ' The word is rebuilt in an Integer and cut back to two bytes by the BlockCopy
                    ' length.
                    k = (j - (i * 64) + (value * 64))
                    Buffer.BlockCopy(BitConverter.GetBytes(k), 0, playerData, Nose_Nose_Depth_Size2_Offset, 2)

                Case -7 To -1
                    k = (j - (i * 64) + ((16 + value) * 64))
                    Buffer.BlockCopy(BitConverter.GetBytes(k), 0, playerData, Nose_Nose_Depth_Size2_Offset, 2)

                Case Else
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Mod 512 then \ 32 gives bits 5 to 8 of the word: bits 5 to 7 of the first byte and bit 0 of
    ''' the second on little-endian hardware. The sign is inverted compared with the other fields:
    ''' nibble 0 to 7 reads as 0 to -7, and 9 to 15 reads as 7 to 1. For word 416: 416 Mod 512 =
    ''' 416, 416 \ 32 = 13, returns 16 - 13 = 3.
    ''' </summary>
    Public Property Nasal_Bridge_Width_Lenght() As Integer
        Get
            Dim a As Integer = BitConverter.ToUInt16(playerData, Nasal_Bridge_Width_Lenght_Offset) Mod (32767 + 1)
            Dim b As Integer = a Mod (16383 + 1)
            Dim c As Integer = b Mod (8191 + 1)
            Dim d As Integer = c Mod (4095 + 1)
            Dim e As Integer = d Mod (2047 + 1)
            Dim f As Integer = e Mod (1023 + 1)
            Dim g As Integer = f Mod (511 + 1)
            Dim i As Integer = (g \ 32)

            Select Case i
                Case 0 To 7
                    Return (0 - i)

                Case 9 To 15
                    Return (16 - i)

                Case Else

            End Select
        End Get

        Set(ByVal value As Integer)
            Dim a As Integer = BitConverter.ToUInt16(playerData, Nasal_Bridge_Width_Lenght_Offset) Mod (32767 + 1)
            Dim b As Integer = a Mod (16383 + 1)
            Dim c As Integer = b Mod (8191 + 1)
            Dim d As Integer = c Mod (4095 + 1)
            Dim e As Integer = d Mod (2047 + 1)
            Dim f As Integer = e Mod (1023 + 1)
            Dim g As Integer = f Mod (511 + 1)
            Dim i As Integer = (g \ 32)

            Dim j As Integer
            j = BitConverter.ToUInt16(playerData, Nasal_Bridge_Width_Lenght_Offset)
            Dim k As Integer

            ' This mirrors the getter's inverted mapping. Value -7 to 0 stores -value (-5 becomes
            ' nibble 5), and 1 to 7 stores 16 - value (3 becomes nibble 13). Both read back to the
            ' value given.
            Select Case value
                Case -7 To 0
                    ' The scale is 32 because the field starts at bit 5; bits 0 to 4 and 9 to 15
                    ' of the word are kept.
                    k = (j - (i * 32) + ((0 - (value)) * 32))
                    Buffer.BlockCopy(BitConverter.GetBytes(k), 0, playerData, Nasal_Bridge_Width_Lenght_Offset, 2)

                Case 1 To 7
                    k = (j - (i * 32) + ((16 - value) * 32))
                    Buffer.BlockCopy(BitConverter.GetBytes(k), 0, playerData, Nasal_Bridge_Width_Lenght_Offset, 2)

                ' Values outside -7 to 7 are ignored, leaving the word unchanged.
                Case Else
            End Select
        End Set
    End Property

    ''' <summary>
    ''' A signed nibble in bits 1 to 4, obtained by Mod 32 and then \ 2, like Eye_Position_Distance.
    ''' </summary>
    Public Property Nasal_Bridge_Width_Width() As Integer
        Get
            Dim a As Integer = playerData(Nasal_Bridge_Width_Width_Offset) Mod (127 + 1)
            Dim b As Integer = a Mod (63 + 1)
            Dim c As Integer = b Mod (31 + 1)
            Dim d As Integer = (c \ 2)

            Select Case d
                Case 0 To 7
                    Return d

                Case 9 To 15
                    Return (d - 16)

                Case Else

            End Select
        End Get

        Set(ByVal value As Integer)
            Dim a As Integer = playerData(Nasal_Bridge_Width_Width_Offset) Mod (127 + 1)
            Dim b As Integer = a Mod (63 + 1)
            Dim c As Integer = b Mod (31 + 1)
            Dim d As Integer = (c \ 2)

            ' A write at a scale of 2 touches bits 1 to 4 only; for example, -1 stores nibble 15
            ' as 30.
            Select Case value
                Case 0 To 7
                    playerData(Nasal_Bridge_Width_Width_Offset) = CByte(playerData(Nasal_Bridge_Width_Width_Offset) _
                                                                      - (d * 2) + (value * 2))

                Case -7 To -1
                    playerData(Nasal_Bridge_Width_Width_Offset) = CByte(playerData(Nasal_Bridge_Width_Width_Offset) _
                                                                      - (d * 2) + ((16 + value) * 2))

                Case Else
            End Select
        End Set
    End Property

    ''' <summary>
    ''' A low-nibble signed field: Mod 16 gives 0 to 15, and 9 to 15 read as -7 to -1.
    ''' </summary>
    Public Property Nasal_Bridge() As Integer
        Get
            Dim b As Integer = playerData(Nasal_Bridge_Offset) Mod (15 + 1)

            Select Case b
                Case 0 To 7
                    Return b

                Case 9 To 15
                    Return (b - 16)

                Case Else

            End Select
        End Get

        Set(ByVal value As Integer)
            ' Subtracting the old low nibble clears bits 0 to 3, so adding the new nibble cannot
            ' carry into bit 4.
            Dim a As Integer = playerData(Nasal_Bridge_Offset) Mod (15 + 1)

            Select Case value
                Case 0 To 7
                    playerData(Nasal_Bridge_Offset) = CByte(playerData(Nasal_Bridge_Offset) _
                                                                      - (a * 1) + (value * 1))

                Case -7 To -1
                    playerData(Nasal_Bridge_Offset) = CByte(playerData(Nasal_Bridge_Offset) _
                                                                      - (a * 1) + ((16 + value) * 1))

                Case Else
            End Select
        End Set
    End Property

    ''' <summary>
    ''' A signed nibble in bits 2 to 5: Mod 64 keeps bits 0 to 5 and the divide by 4 drops bits 0
    ''' and 1. For byte 0x2C (44): 44 \ 4 = 11, returns -5.
    ''' </summary>
    Public Property Nose_Angle() As Integer
        Get
            Dim a As Integer = playerData(Nose_Angle_Offset) Mod (127 + 1)
            Dim b As Integer = a Mod (63 + 1)
            Dim c As Integer = (b \ 4)

            Select Case c
                Case 0 To 7
                    Return c

                Case 9 To 15
                    Return (c - 16)

                Case Else

            End Select
        End Get

        Set(ByVal value As Integer)
            Dim a As Integer = playerData(Nose_Angle_Offset) Mod (127 + 1)
            Dim b As Integer = a Mod (63 + 1)
            Dim c As Integer = (b \ 4)

            ' Written at a scale of 4 so that bits 0, 1, 6 and 7 of the byte are preserved; values
            ' outside -7 to 7 change nothing.
            Select Case value
                Case 0 To 7
                    playerData(Nose_Angle_Offset) = CByte(playerData(Nose_Angle_Offset) _
                                                                      - (c * 4) + (value * 4))

                Case -7 To -1
                    playerData(Nose_Angle_Offset) = CByte(playerData(Nose_Angle_Offset) _
                                                                      - (c * 4) + ((16 + value) * 4))

                Case Else
            End Select
        End Set
    End Property

#End Region

End Class
