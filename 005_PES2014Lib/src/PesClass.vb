' Exposes face, mouth, jaw and beard settings of a player record as integer properties, read from
' and written to packed bit fields in the shared playerData byte array at the positions held in
' the *_Offset members. Each getter isolates its field with Mod and integer division. Each setter
' subtracts the old field value and adds the new one, scaled to the same bit position, so the
' surrounding bits of the byte or 16-bit word are kept. The Beard_Type setter reads Beard_Darkness
' to build its combined code. Numbers_Players_14DB reads and writes three 16-bit values in its own
' byte array.
Partial Public Class Player144

    ''' <summary>
    ''' Signed field in the upper four bits of the byte. Stored 0 to 7 read as 0 to 7, and stored 9
    ''' to 15 read as -7 to -1, so a byte of 227 (upper nibble 14) reads as -2.
    ''' </summary>
    Public Property Nostril_Shape_Angle As Integer
        Get
            Dim result As Integer
            ' Integer division by 16 drops the low nibble and leaves 0 to 15.
            Dim field As Integer = playerData(Nostril_Shape_Angle_Offset) \ 16
            Select Case field
                Case 0 To 7
                    Return field
                Case 9 To 15
                    Return field - 16
                ' Only a stored 8 reaches this branch, and result is never assigned, so it reads
                ' back as 0.
                Case Else
                    Return result
            End Select
        End Get
        Set(ByVal value As Integer)
            Dim oldField As Integer = playerData(Nostril_Shape_Angle_Offset) \ 16
            ' Values outside -7 to 7 match no case, and the byte is left untouched.
            Select Case value
                Case 0 To 7
                    ' Removing oldField * 16 clears only the upper nibble before the new one is
                    ' added, so the low nibble is kept and the sum stays within 0 to 255.
                    playerData(Nostril_Shape_Angle_Offset) = CByte(playerData(Nostril_Shape_Angle_Offset) - oldField * 16 + value * 16)
                Case -7 To -1
                    ' Negative values are stored as 16 + value, so -2 writes 14 * 16 = 224 into
                    ' the upper nibble.
                    playerData(Nostril_Shape_Angle_Offset) = CByte(playerData(Nostril_Shape_Angle_Offset) - oldField * 16 + (16 + value) * 16)
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Same signed code as Nostril_Shape_Angle, but in the low four bits of its byte, so the scale
    ''' factor is 1 and the upper nibble is preserved.
    ''' </summary>
    Public Property Nostril_Shape_Thickness As Integer
        Get
            Dim result As Integer
            ' Mod 16 keeps only the low nibble, 0 to 15.
            Dim field As Integer = playerData(Nostril_Shape_Thickness_Offset) Mod 16
            Select Case field
                Case 0 To 7
                    Return field
                Case 9 To 15
                    Return field - 16
                Case Else
                    Return result
            End Select
        End Get
        Set(ByVal value As Integer)
            Dim oldField As Integer = playerData(Nostril_Shape_Thickness_Offset) Mod 16
            Select Case value
                Case 0 To 7
                    ' Example: a byte of 0x53 set to -3 loses its old field 3 and gains 13, giving
                    ' 0x5D.
                    playerData(Nostril_Shape_Thickness_Offset) = CByte(playerData(Nostril_Shape_Thickness_Offset) - oldField * 1 + value * 1)
                Case -7 To -1
                    playerData(Nostril_Shape_Thickness_Offset) = CByte(playerData(Nostril_Shape_Thickness_Offset) - oldField * 1 + (16 + value) * 1)
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Signed 4-bit field at bits 5 to 8 of a 16-bit word read with BitConverter, so the field can
    ''' span both bytes at Nostril_Size_Offset.
    ''' </summary>
    Public Property Nostril_Size As Integer
        Get
            Dim result As Integer
            ' The chain of Mod steps amounts to the word Mod 512, and \ 32 then drops bits 0 to 4.
            ' A word of 448 gives 448 \ 32 = 14, which reads as -2.
            Dim low15 As Integer = BitConverter.ToUInt16(playerData, Nostril_Size_Offset) Mod 32768
            Dim low14 As Integer = low15 Mod 16384
            Dim low13 As Integer = low14 Mod 8192
            Dim low12 As Integer = low13 Mod 4096
            Dim low11 As Integer = low12 Mod 2048
            Dim low10 As Integer = low11 Mod 1024
            Dim low9 As Integer = low10 Mod 512
            Dim field As Integer = low9 \ 32
            Select Case field
                Case 0 To 7
                    Return field
                Case 9 To 15
                    Return field - 16
                Case Else
                    Return result
            End Select
        End Get
        Set(ByVal value As Integer)
            Dim raw As Integer
            Dim low15 As Integer = BitConverter.ToUInt16(playerData, Nostril_Size_Offset) Mod 32768
            Dim low14 As Integer = low15 Mod 16384
            Dim low13 As Integer = low14 Mod 8192
            Dim low12 As Integer = low13 Mod 4096
            Dim low11 As Integer = low12 Mod 2048
            Dim low10 As Integer = low11 Mod 1024
            Dim low9 As Integer = low10 Mod 512
            Dim field As Integer = low9 \ 32
            ' The whole word is taken again so that every bit outside 5 to 8 survives the rewrite.
            raw = BitConverter.ToUInt16(playerData, Nostril_Size_Offset)
            Dim newRaw As Integer
            Select Case value
                Case 0 To 7
                    newRaw = raw - field * 32 + value * 32
                    ' GetBytes on an Integer yields four bytes, and only the first two are copied
                    ' back; on a little-endian machine these are the low 16 bits that ToUInt16
                    ' read.
                    Buffer.BlockCopy(BitConverter.GetBytes(newRaw), 0, playerData, Nostril_Size_Offset, 2)
                Case -7 To -1
                    ' Example: value -2 over an old field of 3 gives raw - 96 + 448.
                    newRaw = raw - field * 32 + (16 + value) * 32
                    Buffer.BlockCopy(BitConverter.GetBytes(newRaw), 0, playerData, Nostril_Size_Offset, 2)
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Unsigned 3-bit field at bits 1 to 3, stored as one less than the value, so the getter
    ''' returns 1 to 8.
    ''' </summary>
    Public Property Mouth_Type As Integer
        Get
            Dim low7 As Integer = playerData(Mouth_Type_Offset) Mod 128
            Dim low6 As Integer = low7 Mod 64
            Dim low5 As Integer = low6 Mod 32
            Dim low4 As Integer = low5 Mod 16
            ' \ 2 drops bit 0. A byte of 11 gives 11 Mod 16 = 11 and 11 \ 2 = 5, which reads as
            ' type 6.
            Dim field As Integer = low4 \ 2
            Return field + 1
        End Get
        Set(ByVal value As Integer)
            Dim low7 As Integer = playerData(Mouth_Type_Offset) Mod 128
            Dim low6 As Integer = low7 Mod 64
            Dim low5 As Integer = low6 Mod 32
            Dim low4 As Integer = low5 Mod 16
            Dim field As Integer = low4 \ 2
            ' The value is written without a range check; only 1 to 8 leave bit 0 and bits 4 to 7
            ' unchanged.
            playerData(Mouth_Type_Offset) = CByte(playerData(Mouth_Type_Offset) - field * 2 + (value - 1) * 2)
        End Set
    End Property

    ''' <summary>
    ''' Signed code in the upper nibble, handled exactly as in Nostril_Shape_Angle.
    ''' </summary>
    Public Property Mouth_Width As Integer
        Get
            Dim result As Integer
            Dim field As Integer = playerData(Mouth_Width_Offset) \ 16
            Select Case field
                Case 0 To 7
                    Return field
                Case 9 To 15
                    Return field - 16
                Case Else
                    Return result
            End Select
        End Get
        Set(ByVal value As Integer)
            Dim oldField As Integer = playerData(Mouth_Width_Offset) \ 16
            Select Case value
                Case 0 To 7
                    playerData(Mouth_Width_Offset) = CByte(playerData(Mouth_Width_Offset) - oldField * 16 + value * 16)
                Case -7 To -1
                    playerData(Mouth_Width_Offset) = CByte(playerData(Mouth_Width_Offset) - oldField * 16 + (16 + value) * 16)
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Signed 4-bit field at bits 1 to 4. Mod 32 keeps bits 0 to 4 and \ 2 drops bit 0, so the
    ''' setter scales by 2 and leaves bit 0 and bits 5 to 7 in place.
    ''' </summary>
    Public Property Mouth_Position As Integer
        Get
            Dim result As Integer
            Dim low7 As Integer = playerData(Mouth_Position_Offset) Mod 128
            Dim low6 As Integer = low7 Mod 64
            Dim low5 As Integer = low6 Mod 32
            Dim field As Integer = low5 \ 2
            Select Case field
                Case 0 To 7
                    Return field
                Case 9 To 15
                    Return field - 16
                Case Else
                    Return result
            End Select
        End Get
        Set(ByVal value As Integer)
            Dim low7 As Integer = playerData(Mouth_Position_Offset) Mod 128
            Dim low6 As Integer = low7 Mod 64
            Dim low5 As Integer = low6 Mod 32
            Dim field As Integer = low5 \ 2
            Select Case value
                Case 0 To 7
                    playerData(Mouth_Position_Offset) = CByte(playerData(Mouth_Position_Offset) - field * 2 + value * 2)
                Case -7 To -1
                    playerData(Mouth_Position_Offset) = CByte(playerData(Mouth_Position_Offset) - field * 2 + (16 + value) * 2)
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Signed field at bits 2 to 5 with the sign reversed. Stored 0 to 7 read as 0 to -7, and
    ''' stored 9 to 15 read as 7 to 1, so a stored 13 reads as 3.
    ''' </summary>
    Public Property Mouth_Depth_Lip_Protusion As Integer
        Get
            Dim result As Integer
            Dim low7 As Integer = playerData(Mouth_Depth_Lip_Protusion_Offset) Mod 128
            Dim low6 As Integer = low7 Mod 64
            ' Mod 64 keeps bits 0 to 5, and \ 4 drops bits 0 and 1.
            Dim field As Integer = low6 \ 4
            Select Case field
                Case 0 To 7
                    Return 0 - field
                Case 9 To 15
                    Return 16 - field
                Case Else
                    Return result
            End Select
        End Get
        Set(ByVal value As Integer)
            Dim low7 As Integer = playerData(Mouth_Depth_Lip_Protusion_Offset) Mod 128
            Dim low6 As Integer = low7 Mod 64
            Dim field As Integer = low6 \ 4
            Select Case value
                ' Mirrors the getter: -7 to 0 store -value, and 1 to 7 store 16 - value. So 3 is
                ' written as 13 * 4 = 52 within bits 2 to 5.
                Case -7 To 0
                    playerData(Mouth_Depth_Lip_Protusion_Offset) = CByte(playerData(Mouth_Depth_Lip_Protusion_Offset) - field * 4 + (0 - value) * 4)
                Case 1 To 7
                    playerData(Mouth_Depth_Lip_Protusion_Offset) = CByte(playerData(Mouth_Depth_Lip_Protusion_Offset) - field * 4 + (16 - value) * 4)
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Same 16-bit layout and signed code as Nostril_Size, at bits 5 to 8 of the word at
    ''' Mouth_Depth_Offset.
    ''' </summary>
    Public Property Mouth_Depth As Integer
        Get
            Dim result As Integer
            Dim low15 As Integer = BitConverter.ToUInt16(playerData, Mouth_Depth_Offset) Mod 32768
            Dim low14 As Integer = low15 Mod 16384
            Dim low13 As Integer = low14 Mod 8192
            Dim low12 As Integer = low13 Mod 4096
            Dim low11 As Integer = low12 Mod 2048
            Dim low10 As Integer = low11 Mod 1024
            Dim low9 As Integer = low10 Mod 512
            Dim field As Integer = low9 \ 32
            Select Case field
                Case 0 To 7
                    Return field
                Case 9 To 15
                    Return field - 16
                Case Else
                    Return result
            End Select
        End Get
        Set(ByVal value As Integer)
            Dim raw As Integer
            Dim low15 As Integer = BitConverter.ToUInt16(playerData, Mouth_Depth_Offset) Mod 32768
            Dim low14 As Integer = low15 Mod 16384
            Dim low13 As Integer = low14 Mod 8192
            Dim low12 As Integer = low13 Mod 4096
            Dim low11 As Integer = low12 Mod 2048
            Dim low10 As Integer = low11 Mod 1024
            Dim low9 As Integer = low10 Mod 512
            Dim field As Integer = low9 \ 32
            raw = BitConverter.ToUInt16(playerData, Mouth_Depth_Offset)
            Dim newRaw As Integer
            Select Case value
                Case 0 To 7
                    newRaw = raw - field * 32 + value * 32
                    Buffer.BlockCopy(BitConverter.GetBytes(newRaw), 0, playerData, Mouth_Depth_Offset, 2)
                Case -7 To -1
                    newRaw = raw - field * 32 + (16 + value) * 32
                    Buffer.BlockCopy(BitConverter.GetBytes(newRaw), 0, playerData, Mouth_Depth_Offset, 2)
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Same bit layout and signed code as Mouth_Position, at bits 1 to 4.
    ''' </summary>
    Public Property Mouth_Upper_Lip_Thickness As Integer
        Get
            Dim result As Integer
            Dim low7 As Integer = playerData(Mouth_Upper_Lip_Thickness_Offset) Mod 128
            Dim low6 As Integer = low7 Mod 64
            Dim low5 As Integer = low6 Mod 32
            Dim field As Integer = low5 \ 2
            Select Case field
                Case 0 To 7
                    Return field
                Case 9 To 15
                    Return field - 16
                Case Else
                    Return result
            End Select
        End Get
        Set(ByVal value As Integer)
            Dim low7 As Integer = playerData(Mouth_Upper_Lip_Thickness_Offset) Mod 128
            Dim low6 As Integer = low7 Mod 64
            Dim low5 As Integer = low6 Mod 32
            Dim field As Integer = low5 \ 2
            Select Case value
                Case 0 To 7
                    playerData(Mouth_Upper_Lip_Thickness_Offset) = CByte(playerData(Mouth_Upper_Lip_Thickness_Offset) - field * 2 + value * 2)
                Case -7 To -1
                    playerData(Mouth_Upper_Lip_Thickness_Offset) = CByte(playerData(Mouth_Upper_Lip_Thickness_Offset) - field * 2 + (16 + value) * 2)
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Reversed-sign field at bits 3 to 6. Mod 128 drops bit 7 and \ 8 drops bits 0 to 2; the code
    ''' matches Mouth_Depth_Lip_Protusion.
    ''' </summary>
    Public Property Mouth_Upper_Lip_Shape As Integer
        Get
            Dim result As Integer
            Dim low7 As Integer = playerData(Mouth_Upper_Lip_Shape_Offset) Mod 128
            Dim field As Integer = low7 \ 8
            Select Case field
                Case 0 To 7
                    Return 0 - field
                Case 9 To 15
                    Return 16 - field
                Case Else
                    Return result
            End Select
        End Get
        Set(ByVal value As Integer)
            Dim low7 As Integer = playerData(Mouth_Upper_Lip_Shape_Offset) Mod 128
            Dim field As Integer = low7 \ 8
            Select Case value
                Case -7 To 0
                    playerData(Mouth_Upper_Lip_Shape_Offset) = CByte(playerData(Mouth_Upper_Lip_Shape_Offset) - field * 8 + (0 - value) * 8)
                Case 1 To 7
                    playerData(Mouth_Upper_Lip_Shape_Offset) = CByte(playerData(Mouth_Upper_Lip_Shape_Offset) - field * 8 + (16 - value) * 8)
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Signed 4-bit field at bits 6 to 9 of a 16-bit word. The Mod chain leaves the word Mod 1024
    ''' and \ 64 drops bits 0 to 5, so a word of 896 gives field 14, read as -2.
    ''' </summary>
    Public Property Mouth_Lower_Lip_Thickness As Integer
        Get
            Dim result As Integer
            Dim low15 As Integer = BitConverter.ToUInt16(playerData, Mouth_Lower_Lip_Thickness_Offset) Mod 32768
            Dim low14 As Integer = low15 Mod 16384
            Dim low13 As Integer = low14 Mod 8192
            Dim low12 As Integer = low13 Mod 4096
            Dim low11 As Integer = low12 Mod 2048
            Dim low10 As Integer = low11 Mod 1024
            Dim field As Integer = low10 \ 64
            Select Case field
                Case 0 To 7
                    Return field
                Case 9 To 15
                    Return field - 16
                Case Else
                    Return result
            End Select
        End Get
        Set(ByVal value As Integer)
            Dim raw As Integer
            Dim low15 As Integer = BitConverter.ToUInt16(playerData, Mouth_Lower_Lip_Thickness_Offset) Mod 32768
            Dim low14 As Integer = low15 Mod 16384
            Dim low13 As Integer = low14 Mod 8192
            Dim low12 As Integer = low13 Mod 4096
            Dim low11 As Integer = low12 Mod 2048
            Dim low10 As Integer = low11 Mod 1024
            Dim field As Integer = low10 \ 64
            raw = BitConverter.ToUInt16(playerData, Mouth_Lower_Lip_Thickness_Offset)
            Dim newRaw As Integer
            Select Case value
                Case 0 To 7
                    ' Scaled by 64 to land on bits 6 to 9. Only the old field times 64 is removed,
                    ' so every other bit of the word is kept.
                    newRaw = raw - field * 64 + value * 64
                    Buffer.BlockCopy(BitConverter.GetBytes(newRaw), 0, playerData, Mouth_Lower_Lip_Thickness_Offset, 2)
                Case -7 To -1
                    newRaw = raw - field * 64 + (16 + value) * 64
                    Buffer.BlockCopy(BitConverter.GetBytes(newRaw), 0, playerData, Mouth_Lower_Lip_Thickness_Offset, 2)
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Reversed-sign code in the low nibble, with scale factor 1; the upper nibble is preserved.
    ''' </summary>
    Public Property Mouth_Lower_Lip_Shape As Integer
        Get
            Dim result As Integer
            Dim field As Integer = playerData(Mouth_Lower_Lip_Shape_Offset) Mod 16
            Select Case field
                Case 0 To 7
                    Return 0 - field
                Case 9 To 15
                    Return 16 - field
                Case Else
                    Return result
            End Select
        End Get
        Set(ByVal value As Integer)
            Dim oldField As Integer = playerData(Mouth_Lower_Lip_Shape_Offset) Mod 16
            Select Case value
                Case -7 To 0
                    playerData(Mouth_Lower_Lip_Shape_Offset) = CByte(playerData(Mouth_Lower_Lip_Shape_Offset) - oldField * 1 + (0 - value) * 1)
                Case 1 To 7
                    playerData(Mouth_Lower_Lip_Shape_Offset) = CByte(playerData(Mouth_Lower_Lip_Shape_Offset) - oldField * 1 + (16 - value) * 1)
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Same layout as Mouth_Lower_Lip_Thickness: a signed field at bits 6 to 9 of the word at
    ''' Mouth_Shape_Offset.
    ''' </summary>
    Public Property Mouth_Shape As Integer
        Get
            Dim result As Integer
            Dim low15 As Integer = BitConverter.ToUInt16(playerData, Mouth_Shape_Offset) Mod 32768
            Dim low14 As Integer = low15 Mod 16384
            Dim low13 As Integer = low14 Mod 8192
            Dim low12 As Integer = low13 Mod 4096
            Dim low11 As Integer = low12 Mod 2048
            Dim low10 As Integer = low11 Mod 1024
            Dim field As Integer = low10 \ 64
            Select Case field
                Case 0 To 7
                    Return field
                Case 9 To 15
                    Return field - 16
                Case Else
                    Return result
            End Select
        End Get
        Set(ByVal value As Integer)
            Dim raw As Integer
            Dim low15 As Integer = BitConverter.ToUInt16(playerData, Mouth_Shape_Offset) Mod 32768
            Dim low14 As Integer = low15 Mod 16384
            Dim low13 As Integer = low14 Mod 8192
            Dim low12 As Integer = low13 Mod 4096
            Dim low11 As Integer = low12 Mod 2048
            Dim low10 As Integer = low11 Mod 1024
            Dim field As Integer = low10 \ 64
            raw = BitConverter.ToUInt16(playerData, Mouth_Shape_Offset)
            Dim newRaw As Integer
            Select Case value
                Case 0 To 7
                    newRaw = raw - field * 64 + value * 64
                    Buffer.BlockCopy(BitConverter.GetBytes(newRaw), 0, playerData, Mouth_Shape_Offset, 2)
                Case -7 To -1
                    newRaw = raw - field * 64 + (16 + value) * 64
                    Buffer.BlockCopy(BitConverter.GetBytes(newRaw), 0, playerData, Mouth_Shape_Offset, 2)
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Signed code in the upper nibble, as in Nostril_Shape_Angle.
    ''' </summary>
    Public Property Jaw_Lenght As Integer
        Get
            Dim result As Integer
            Dim field As Integer = playerData(Jaw_Lenght_Offset) \ 16
            Select Case field
                Case 0 To 7
                    Return field
                Case 9 To 15
                    Return field - 16
                Case Else
                    Return result
            End Select
        End Get
        Set(ByVal value As Integer)
            Dim oldField As Integer = playerData(Jaw_Lenght_Offset) \ 16
            Select Case value
                Case 0 To 7
                    playerData(Jaw_Lenght_Offset) = CByte(playerData(Jaw_Lenght_Offset) - oldField * 16 + value * 16)
                Case -7 To -1
                    playerData(Jaw_Lenght_Offset) = CByte(playerData(Jaw_Lenght_Offset) - oldField * 16 + (16 + value) * 16)
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Signed code at bits 1 to 4, as in Mouth_Position.
    ''' </summary>
    Public Property Jaw_Width As Integer
        Get
            Dim result As Integer
            Dim low7 As Integer = playerData(Jaw_Width_Offset) Mod 128
            Dim low6 As Integer = low7 Mod 64
            Dim low5 As Integer = low6 Mod 32
            Dim field As Integer = low5 \ 2
            Select Case field
                Case 0 To 7
                    Return field
                Case 9 To 15
                    Return field - 16
                Case Else
                    Return result
            End Select
        End Get
        Set(ByVal value As Integer)
            Dim low7 As Integer = playerData(Jaw_Width_Offset) Mod 128
            Dim low6 As Integer = low7 Mod 64
            Dim low5 As Integer = low6 Mod 32
            Dim field As Integer = low5 \ 2
            Select Case value
                Case 0 To 7
                    playerData(Jaw_Width_Offset) = CByte(playerData(Jaw_Width_Offset) - field * 2 + value * 2)
                Case -7 To -1
                    playerData(Jaw_Width_Offset) = CByte(playerData(Jaw_Width_Offset) - field * 2 + (16 + value) * 2)
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Signed code in the low nibble, as in Nostril_Shape_Thickness.
    ''' </summary>
    Public Property Jaw_Depth As Integer
        Get
            Dim result As Integer
            Dim field As Integer = playerData(Jaw_Depth_Offset) Mod 16
            Select Case field
                Case 0 To 7
                    Return field
                Case 9 To 15
                    Return field - 16
                Case Else
                    Return result
            End Select
        End Get
        Set(ByVal value As Integer)
            Dim oldField As Integer = playerData(Jaw_Depth_Offset) Mod 16
            Select Case value
                Case 0 To 7
                    playerData(Jaw_Depth_Offset) = CByte(playerData(Jaw_Depth_Offset) - oldField * 1 + value * 1)
                Case -7 To -1
                    playerData(Jaw_Depth_Offset) = CByte(playerData(Jaw_Depth_Offset) - oldField * 1 + (16 + value) * 1)
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Unsigned 3-bit field at bits 0 to 2. The Mod 128, 64 and 32 steps do not change the result
    ''' of the final Mod 8.
    ''' </summary>
    Public Property Jaw_Neck_Line As Integer
        Get
            Dim low7 As Integer = playerData(Jaw_Neck_Line_Offset) Mod 128
            Dim low6 As Integer = low7 Mod 64
            Dim low5 As Integer = low6 Mod 32
            Dim field As Integer = low5 Mod 8
            Return field
        End Get
        Set(ByVal value As Integer)
            Dim low7 As Integer = playerData(Jaw_Neck_Line_Offset) Mod 128
            Dim low6 As Integer = low7 Mod 64
            Dim low5 As Integer = low6 Mod 32
            Dim field As Integer = low5 Mod 8
            ' Written without a range check; a value from 0 to 7 keeps bits 3 to 7 intact.
            playerData(Jaw_Neck_Line_Offset) = CByte(playerData(Jaw_Neck_Line_Offset) - field * 1 + value * 1)
        End Set
    End Property

    ''' <summary>
    ''' The low seven bits hold type and darkness together as type * 4 - (darkness - 1), with 0
    ''' meaning no beard. The getter rounds the quotient up, so 11 (quotient 2, remainder 3) reads
    ''' as type 3.
    ''' </summary>
    Public Property Beard_Type As Integer
        Get
            Dim low7 As Integer = playerData(Beard_Type_Offset) Mod 128
            Dim quotient As Integer = low7 \ 4
            Dim remainder As Integer = low7 Mod 4
            If low7 = 0 Then
                Return 0
            End If
            ' A remainder of 0 means darkness 1, where the stored value is exactly type * 4.
            If remainder = 0 Then
                Return quotient
            End If
            Return quotient + 1
        End Get
        Set(ByVal value As Integer)
            Dim low7 As Integer = playerData(Beard_Type_Offset) Mod 128
            Dim quotient As Integer = low7 \ 4
            Dim remainder As Integer = low7 Mod 4
            ' Zero clears bits 0 to 6 and keeps bit 7.
            If value = 0 Then
                playerData(Beard_Type_Offset) = CByte(playerData(Beard_Type_Offset) - low7)
            Else
                ' The current darkness decides how much is subtracted from value * 4, so type 3 at
                ' darkness 2 stores 12 - 1 = 11. When Beard_Darkness reads 0, no case matches and
                ' nothing is written.
                Select Case Beard_Darkness
                    Case 1
                        playerData(Beard_Type_Offset) = CByte(playerData(Beard_Type_Offset) - low7 + value * 4)
                    Case 2, 3, 4
                        playerData(Beard_Type_Offset) = CByte(playerData(Beard_Type_Offset) - low7 + (value * 4 - (Beard_Darkness - 1)))
                End Select
            End If
        End Set
    End Property

    ''' <summary>
    ''' Decodes darkness 1 to 4 from the remainder of the same type * 4 - (darkness - 1) code.
    ''' Remainder 0 gives 1, and remainders 1, 2 and 3 give 4, 3 and 2.
    ''' </summary>
    Public Property Beard_Darkness As Integer
        Get
            Dim low7 As Integer = playerData(Beard_Darkness_Offset) Mod 128
            Dim quotient As Integer = low7 \ 4
            Dim remainder As Integer = low7 Mod 4
            If low7 = 0 Then
                Return 0
            End If
            If remainder = 0 Then
                ' remainder is 0 here, so this returns 1.
                Return 1 + remainder
            End If
            Return 5 - remainder
        End Get
        Set(ByVal value As Integer)
            Dim low7 As Integer = playerData(Beard_Darkness_Offset) Mod 128
            Dim quotient As Integer = low7 \ 4
            Dim remainder As Integer = low7 Mod 4
            ' Zero subtracts only the two low remainder bits; bits 2 to 7 stay as they were.
            If value = 0 Then
                playerData(Beard_Darkness_Offset) = CByte(playerData(Beard_Darkness_Offset) - remainder * 1 + value * 1)
            Else
                ' The branch is picked by the current low bits, not by the new value. With
                ' remainder 0 (darkness 1) it subtracts value - 1; otherwise it adds 5 - value
                ' after removing the remainder, which with no beard gives type 1.
                If remainder = 0 And low7 > 0 Then
                    ' Example: low bits of 12 (type 3, darkness 1) set to 3 become 12 - 2 = 10,
                    ' which reads as type 3, darkness 3.
                    playerData(Beard_Darkness_Offset) = CByte(playerData(Beard_Darkness_Offset) - remainder * 1 - (value - 1) * 1)
                Else
                    ' Example: 11 (type 3, darkness 2) set to 4 becomes 11 - 3 + 1 = 9, which
                    ' reads as type 3, darkness 4.
                    playerData(Beard_Darkness_Offset) = CByte(playerData(Beard_Darkness_Offset) - remainder * 1 + (5 - value) * 1)
                End If
            End If
        End Set
    End Property

    ''' <summary>
    ''' Unsigned 6-bit field in bits 2 to 7, holding 0 to 63. The setter keeps bits 0 and 1, and a
    ''' value from 0 to 63 leaves them unchanged.
    ''' </summary>
    Public Property Beard_Color1_R As Integer
        Get
            Dim field As Integer = playerData(Beard_Color1_R_Offset) \ 4
            Return field
        End Get
        Set(ByVal value As Integer)
            Dim field As Integer = playerData(Beard_Color1_R_Offset) \ 4
            playerData(Beard_Color1_R_Offset) = CByte(playerData(Beard_Color1_R_Offset) - field * 4 + value * 4)
        End Set
    End Property

    ''' <summary>
    ''' Unsigned 6-bit field in bits 0 to 5. The setter keeps bits 6 and 7 by subtracting only the
    ''' old low six bits.
    ''' </summary>
    Public Property Beard_Color2_G As Integer
        Get
            Dim low7 As Integer = playerData(Beard_Color2_G_Offset) Mod 128
            Dim field As Integer = low7 Mod 64
            Return field
        End Get
        Set(ByVal value As Integer)
            Dim low7 As Integer = playerData(Beard_Color2_G_Offset) Mod 128
            Dim field As Integer = low7 Mod 64
            playerData(Beard_Color2_G_Offset) = CByte(playerData(Beard_Color2_G_Offset) - field + value)
        End Set
    End Property

    ''' <summary>
    ''' Unsigned 6-bit field at bits 7 to 12 of a 16-bit word, so it spans both bytes. The word Mod
    ''' 8192 drops bits 13 to 15, and \ 128 drops bits 0 to 6.
    ''' </summary>
    Public Property Beard_Color3_B As Integer
        Get
            Dim low15 As Integer = BitConverter.ToUInt16(playerData, Beard_Color3_B_Offset) Mod 32768
            Dim low14 As Integer = low15 Mod 16384
            Dim low13 As Integer = low14 Mod 8192
            Dim field As Integer = low13 \ 128
            Return field
        End Get
        Set(ByVal value As Integer)
            Dim raw As Integer
            Dim low15 As Integer = BitConverter.ToUInt16(playerData, Beard_Color3_B_Offset) Mod 32768
            Dim low14 As Integer = low15 Mod 16384
            Dim low13 As Integer = low14 Mod 8192
            Dim field As Integer = low13 \ 128
            raw = BitConverter.ToUInt16(playerData, Beard_Color3_B_Offset)
            ' As in the other word setters, only the first two bytes of GetBytes go back into
            ' playerData.
            Dim newRaw As Integer = raw - field * 128 + value * 128
            Buffer.BlockCopy(BitConverter.GetBytes(newRaw), 0, playerData, Beard_Color3_B_Offset, 2)
        End Set
    End Property

End Class

''' <summary>
''' Wraps a byte array holding three 16-bit values at byte offsets 64, 80 and 96. NbPlData starts
''' empty, so the properties throw until an array of at least 98 bytes is assigned.
''' </summary>
Public Class Numbers_Players_14DB
    Public NbPlData() As Byte = {}
    Private Players_Index_Fakes_Offset As Integer = 64
    Private Players_Index_Extended_Offset As Integer = 80
    Private Players_Max_Offset As Integer = 96

    Public Property Index_Fakes As Integer
        Get
            ' The unsigned 16-bit value widens to Integer, so reads fall in 0 to 65535.
            Return BitConverter.ToUInt16(NbPlData, Players_Index_Fakes_Offset)
        End Get
        Set(ByVal value As Integer)
            ' Only the first two of the four bytes from GetBytes are copied, so on a little-endian
            ' machine a value above 65535 keeps just its low 16 bits.
            Buffer.BlockCopy(BitConverter.GetBytes(value), 0, NbPlData, Players_Index_Fakes_Offset, 2)
        End Set
    End Property
    Public Property Index_Extended As Integer
        Get
            Return BitConverter.ToUInt16(NbPlData, Players_Index_Extended_Offset)
        End Get
        Set(ByVal value As Integer)
            Buffer.BlockCopy(BitConverter.GetBytes(value), 0, NbPlData, Players_Index_Extended_Offset, 2)
        End Set
    End Property
    Public Property Max As Integer
        Get
            Return BitConverter.ToUInt16(NbPlData, Players_Max_Offset)
        End Get
        Set(ByVal value As Integer)
            Buffer.BlockCopy(BitConverter.GetBytes(value), 0, NbPlData, Players_Max_Offset, 2)
        End Set
    End Property
End Class
