''' <summary>
''' Wraps one kit record held in KitsData, 88 (&amp;H58) bytes in the option file. A 4-byte team
''' header comes first, then three kit blocks of 28 bytes each (goalkeeper, home, away) that share
''' one layout, so GKHome_Offset + a Kit_ offset is the goalkeeper's field. Every property reads
''' and writes the array in place.
''' </summary>
Public Class Kits14

    ''' <summary>
    ''' Header offsets count from the start of KitsData. The team ID fills bytes 0 and 1, so the two
    ''' single-byte header fields follow at 2 and 3, and the first kit block can start at 4.
    ''' </summary>
    Dim IDTeam_Offset As Integer = &H0
    Dim PlHome_Location_Offset As Integer = &H2
    Dim ActivPlHome_Offset As Integer = &H3

    ''' <summary>
    ''' The block starts are 28 bytes apart: 4, then 4 + 28 = 32 (&amp;H20), then 32 + 28 = 60
    ''' (&amp;H3C). The away block ends at 60 + 28 = 88, the full record size. A property of the
    ''' block starting at B with in-block offset K reads byte B + K.
    ''' </summary>
    Dim GKHome_Offset As Integer = &H4
    Dim PlHome_Offset As Integer = &H20
    Dim PlAway_Offset As Integer = &H3C

    ''' <summary>
    ''' Offsets inside one kit block. Colours are 16-bit words (5 bits each for blue, green and red).
    ''' Kit_Bits1 holds Flag (bit 0), Tecfit (bit 1), BackNameLoc (bits 2-3), ShortNumLoc (bits 4-5)
    ''' and FrontNumLoc (bits 6-7); Kit_Bits2 holds NameShape (bits 0-3) and Sleeve (bits 4-7).
    ''' </summary>
    Dim Kit_Model_Offset As Integer = &H0
    ''' <summary>
    ''' The model word takes in-block bytes 0 and 1, so the collar byte follows at 2 and the two
    ''' bit-field bytes at 3 and 4.
    ''' </summary>
    Dim Kit_Collar_Offset As Integer = &H2
    Dim Kit_Bits1_Offset As Integer = &H3
    Dim Kit_Bits2_Offset As Integer = &H4
    Dim Kit_Icon_Formation_Offset As Integer = &H5
    ''' <summary>
    ''' The four colour words are two bytes each, which is why these offsets step by 2 from 6 up to
    ''' &amp;HC, and the single-byte fields resume at &amp;HE.
    ''' </summary>
    Dim Kit_Shirt_Color_Offset As Integer = &H6
    Dim Kit_Short_Color_Offset As Integer = &H8
    Dim Kit_Socks_Color_Offset As Integer = &HA
    Dim Kit_Shirt_Second_Color_Offset As Integer = &HC
    ''' <summary>
    ''' From &amp;HE to &amp;H1B every field is one byte. &amp;H1B = 27 is the last index of a
    ''' 28-byte block.
    ''' </summary>
    Dim Kit_Back_Num_Pos_LR_Offset As Integer = &HE
    Dim Kit_Back_Num_Size_Offset As Integer = &HF
    Dim Kit_Front_Num_Size_Offset As Integer = &H10
    Dim Kit_Front_Num_Pos_UD_Offset As Integer = &H11
    Dim Kit_Front_Num_Pos_LR_Offset As Integer = &H12
    Dim Kit_Short_Num_Size_Offset As Integer = &H13
    Dim Kit_Short_Num_Pos_LR_Offset As Integer = &H14
    Dim Kit_Short_Num_Pos_UD_Offset As Integer = &H15
    Dim Kit_Font_Pos_Offset As Integer = &H16
    Dim Kit_Font_Size_Offset As Integer = &H17
    Dim Kit_Long_Sleeve_Badge_Left_Pos_Offset As Integer = &H18
    Dim Kit_Short_Sleeve_Badge_Left_Pos_Offset As Integer = &H19
    Dim Kit_Long_Sleeve_Badge_Right_Pos_Offset As Integer = &H1A
    Dim Kit_Short_Sleeve_Badge_Right_Pos_Offset As Integer = &H1B

    ''' <summary>
    ''' Must hold at least 88 bytes before any property is read or written. With the empty default,
    ''' every getter and setter fails on its first index.
    ''' </summary>
    Public KitsData() As Byte = {}

    ''' <summary>
    ''' A field of Width bits from bit Shift of one byte. Writing keeps the other bits of the byte,
    ''' and only the low Width bits of value are stored, so -1 (no selection) stores all ones.
    ''' </summary>
    Private Function Read_Bits(Offset As Integer, Shift As Integer, Width As Integer) As Integer
        ' Shifts the byte right so the field's lowest bit lands at bit 0, then masks Width bits.
        ' For example, byte &H3F with Shift 4 and Width 2 gives &H3F >> 4 = 3, and 3 And 3 = 3.
        Return (KitsData(Offset) >> Shift) And ((1 << Width) - 1)
    End Function
    Private Sub Write_Bits(Offset As Integer, Shift As Integer, Width As Integer, value As Integer)
        ' The mask marks the field's bits in place; for example, Width 2 at Shift 4 gives 3 << 4 =
        ' &H30.
        Dim Mask As Integer = ((1 << Width) - 1) << Shift
        ' Clears the field, then ORs in the shifted value cut to the mask. With byte &H0F and
        ' value 3 that is &H0F Or &H30 = &H3F. Every caller in this class keeps Shift + Width
        ' within 8, so the result always fits the CByte.
        KitsData(Offset) = CByte((KitsData(Offset) And Not Mask) Or ((value << Shift) And Mask))
    End Sub

    ''' <summary>
    ''' Bytes 0 and 1, read as an unsigned 16-bit number in the machine's byte order, so the result
    ''' is 0 to 65535.
    ''' </summary>
    Public Property IDTeam As Integer
        Get
            Return BitConverter.ToUInt16(KitsData, IDTeam_Offset)
        End Get
        Set(value As Integer)
            ' GetBytes gives the Integer's four bytes and only the first two are copied; on
            ' little-endian hardware these are the low 16 bits. So 70000 (&H11170) is stored and
            ' read back as &H1170 = 4464, and -1 comes back as 65535.
            Buffer.BlockCopy(BitConverter.GetBytes(value), 0, KitsData, IDTeam_Offset, 2)
        End Set
    End Property

    ''' <summary>
    ''' The kit slot in use, 255 when none. ActivPlHome tells where it comes from: 1 the DLC file,
    ''' 0 the game's own kits, 255 none.
    ''' </summary>
    Public Property PlHomeLocation As Integer
        Get
            ' Byte 2 of the header, read as 0 to 255.
            Return KitsData(PlHome_Location_Offset)
        End Get
        Set(value As Integer)
            ' The Integer is narrowed to one Byte on store, so only 0 to 255, including the 255
            ' for none, can be written here.
            KitsData(PlHome_Location_Offset) = value
        End Set
    End Property
    ''' <summary>
    ''' Byte 3 of the header, the last byte before the goalkeeper block.
    ''' </summary>
    Public Property ActivPlHome As Integer
        Get
            Return KitsData(ActivPlHome_Offset)
        End Get
        Set(value As Integer)
            KitsData(ActivPlHome_Offset) = value
        End Set
    End Property

    ''' <summary>
    ''' Goalkeeper model word at bytes 4 and 5 (4 + 0). The setter keeps only the low 16 bits, as
    ''' IDTeam's does.
    ''' </summary>
    Public Property GKHome3DModel As Integer
        Get
            Return BitConverter.ToUInt16(KitsData, GKHome_Offset + Kit_Model_Offset)
        End Get
        Set(value As Integer)
            Buffer.BlockCopy(BitConverter.GetBytes(value), 0, KitsData, GKHome_Offset + Kit_Model_Offset, 2)
        End Set
    End Property
    ''' <summary>
    ''' Collar at byte 4 + 2 = 6, one whole byte, so only 0 to 255 fits.
    ''' </summary>
    Public Property GKHomeCollar As Integer
        Get
            Return KitsData(GKHome_Offset + Kit_Collar_Offset)
        End Get
        Set(value As Integer)
            KitsData(GKHome_Offset + Kit_Collar_Offset) = value
        End Set
    End Property
    ''' <summary>
    ''' Bit 0 of byte 7 (4 + 3). The getter returns True only when that bit is 1, and writing leaves
    ''' bits 1 to 7 alone.
    ''' </summary>
    Public Property GKHomeFlag As Boolean
        Get
            Return Read_Bits(GKHome_Offset + Kit_Bits1_Offset, 0, 1) = 1
        End Get
        Set(value As Boolean)
            Write_Bits(GKHome_Offset + Kit_Bits1_Offset, 0, 1, If(value, 1, 0))
        End Set
    End Property
    ''' <summary>
    ''' Bit 1 of byte 7, read as 0 or 1. An even value written here clears the bit and an odd one
    ''' sets it, because only bit 0 of value survives the mask.
    ''' </summary>
    Public Property GKHome_Tecfit As Integer
        Get
            Return Read_Bits(GKHome_Offset + Kit_Bits1_Offset, 1, 1)
        End Get
        Set(value As Integer)
            Write_Bits(GKHome_Offset + Kit_Bits1_Offset, 1, 1, value)
        End Set
    End Property
    ''' <summary>
    ''' Bits 2 and 3 of byte 7, range 0 to 3. Writing 5 keeps 1, since (5 &lt;&lt; 2) And &amp;H0C =
    ''' 4.
    ''' </summary>
    Public Property GKHomeBackNameLoc As Integer
        Get
            Return Read_Bits(GKHome_Offset + Kit_Bits1_Offset, 2, 2)
        End Get
        Set(value As Integer)
            Write_Bits(GKHome_Offset + Kit_Bits1_Offset, 2, 2, value)
        End Set
    End Property
    ''' <summary>
    ''' Bits 4 and 5 of byte 7, read as 0 to 3 without touching the Flag, Tecfit or BackNameLoc bits
    ''' below them.
    ''' </summary>
    Public Property GKHomeShortNumLoc As Integer
        Get
            Return Read_Bits(GKHome_Offset + Kit_Bits1_Offset, 4, 2)
        End Get
        Set(value As Integer)
            Write_Bits(GKHome_Offset + Kit_Bits1_Offset, 4, 2, value)
        End Set
    End Property
    ''' <summary>
    ''' Bits 6 and 7 of byte 7. The byte is shifted right by 6 and masked, so &amp;HC0 reads as 3.
    ''' </summary>
    Public Property GKHomeFrontNumLoc As Integer
        Get
            Return Read_Bits(GKHome_Offset + Kit_Bits1_Offset, 6, 2)
        End Get
        Set(value As Integer)
            Write_Bits(GKHome_Offset + Kit_Bits1_Offset, 6, 2, value)
        End Set
    End Property
    ''' <summary>
    ''' Low nibble of byte 8 (4 + 4), range 0 to 15. Writing it leaves the Sleeve nibble unchanged.
    ''' </summary>
    Public Property GKHomeNameShape As Integer
        Get
            Return Read_Bits(GKHome_Offset + Kit_Bits2_Offset, 0, 4)
        End Get
        Set(value As Integer)
            Write_Bits(GKHome_Offset + Kit_Bits2_Offset, 0, 4, value)
        End Set
    End Property
    ''' <summary>
    ''' High nibble of byte 8. Writing 17 keeps only 1, because (17 &lt;&lt; 4) And &amp;HF0 =
    ''' &amp;H10.
    ''' </summary>
    Public Property GKHomeSleeve As Integer
        Get
            Return Read_Bits(GKHome_Offset + Kit_Bits2_Offset, 4, 4)
        End Get
        Set(value As Integer)
            Write_Bits(GKHome_Offset + Kit_Bits2_Offset, 4, 4, value)
        End Set
    End Property
    ''' <summary>
    ''' Byte 9 (4 + 5), a whole byte.
    ''' </summary>
    Public Property GKHome_Icon_Formation As Integer
        Get
            Return KitsData(GKHome_Offset + Kit_Icon_Formation_Offset)
        End Get
        Set(value As Integer)
            KitsData(GKHome_Offset + Kit_Icon_Formation_Offset) = value
        End Set
    End Property
    ''' <summary>
    ''' Shirt colour word at bytes 10 and 11 (4 + 6), read unsigned and written as the low 16 bits
    ''' of value.
    ''' </summary>
    Public Property GKHome_Shirt_Color As Integer
        Get
            Return BitConverter.ToUInt16(KitsData, GKHome_Offset + Kit_Shirt_Color_Offset)
        End Get
        Set(value As Integer)
            Buffer.BlockCopy(BitConverter.GetBytes(value), 0, KitsData, GKHome_Offset + Kit_Shirt_Color_Offset, 2)
        End Set
    End Property
    ''' <summary>
    ''' Bytes 12 and 13 (4 + 8), same two-byte handling as the shirt colour.
    ''' </summary>
    Public Property GKHome_Short_Color As Integer
        Get
            Return BitConverter.ToUInt16(KitsData, GKHome_Offset + Kit_Short_Color_Offset)
        End Get
        Set(value As Integer)
            Buffer.BlockCopy(BitConverter.GetBytes(value), 0, KitsData, GKHome_Offset + Kit_Short_Color_Offset, 2)
        End Set
    End Property
    ''' <summary>
    ''' Bytes 14 and 15 (4 + &amp;HA).
    ''' </summary>
    Public Property GKHome_Socks_Color As Integer
        Get
            Return BitConverter.ToUInt16(KitsData, GKHome_Offset + Kit_Socks_Color_Offset)
        End Get
        Set(value As Integer)
            Buffer.BlockCopy(BitConverter.GetBytes(value), 0, KitsData, GKHome_Offset + Kit_Socks_Color_Offset, 2)
        End Set
    End Property
    ''' <summary>
    ''' Bytes 16 and 17 (4 + &amp;HC), the last two-byte field of the goalkeeper block.
    ''' </summary>
    Public Property GKHome_Shirt_Second_Color As Integer
        Get
            Return BitConverter.ToUInt16(KitsData, GKHome_Offset + Kit_Shirt_Second_Color_Offset)
        End Get
        Set(value As Integer)
            Buffer.BlockCopy(BitConverter.GetBytes(value), 0, KitsData, GKHome_Offset + Kit_Shirt_Second_Color_Offset, 2)
        End Set
    End Property
    ''' <summary>
    ''' Byte 18 (4 + &amp;HE), the first of the fourteen single-byte fields that fill the rest of
    ''' the block.
    ''' </summary>
    Public Property GKHomeBack_Num_Pos_LR As Integer
        Get
            Return KitsData(GKHome_Offset + Kit_Back_Num_Pos_LR_Offset)
        End Get
        Set(value As Integer)
            KitsData(GKHome_Offset + Kit_Back_Num_Pos_LR_Offset) = value
        End Set
    End Property
    ''' <summary>
    ''' Byte 19 (4 + &amp;HF).
    ''' </summary>
    Public Property GKHomeBack_Num_Size As Integer
        Get
            Return KitsData(GKHome_Offset + Kit_Back_Num_Size_Offset)
        End Get
        Set(value As Integer)
            KitsData(GKHome_Offset + Kit_Back_Num_Size_Offset) = value
        End Set
    End Property
    ''' <summary>
    ''' Byte 20 (4 + &amp;H10).
    ''' </summary>
    Public Property GKHomeFront_Num_Size As Integer
        Get
            Return KitsData(GKHome_Offset + Kit_Front_Num_Size_Offset)
        End Get
        Set(value As Integer)
            KitsData(GKHome_Offset + Kit_Front_Num_Size_Offset) = value
        End Set
    End Property
    ''' <summary>
    ''' Byte 21 (4 + &amp;H11).
    ''' </summary>
    Public Property GKHomeFront_Num_Pos_UD As Integer
        Get
            Return KitsData(GKHome_Offset + Kit_Front_Num_Pos_UD_Offset)
        End Get
        Set(value As Integer)
            KitsData(GKHome_Offset + Kit_Front_Num_Pos_UD_Offset) = value
        End Set
    End Property
    ''' <summary>
    ''' Byte 22 (4 + &amp;H12).
    ''' </summary>
    Public Property GKHomeFront_Num_Pos_LR As Integer
        Get
            Return KitsData(GKHome_Offset + Kit_Front_Num_Pos_LR_Offset)
        End Get
        Set(value As Integer)
            KitsData(GKHome_Offset + Kit_Front_Num_Pos_LR_Offset) = value
        End Set
    End Property
    ''' <summary>
    ''' Byte 23 (4 + &amp;H13).
    ''' </summary>
    Public Property GKHomeShort_Num_Size As Integer
        Get
            Return KitsData(GKHome_Offset + Kit_Short_Num_Size_Offset)
        End Get
        Set(value As Integer)
            KitsData(GKHome_Offset + Kit_Short_Num_Size_Offset) = value
        End Set
    End Property
    ''' <summary>
    ''' Byte 24 (4 + &amp;H14).
    ''' </summary>
    Public Property GKHomeShort_Num_Pos_LR As Integer
        Get
            Return KitsData(GKHome_Offset + Kit_Short_Num_Pos_LR_Offset)
        End Get
        Set(value As Integer)
            KitsData(GKHome_Offset + Kit_Short_Num_Pos_LR_Offset) = value
        End Set
    End Property
    ''' <summary>
    ''' Byte 25 (4 + &amp;H15).
    ''' </summary>
    Public Property GKHomeShort_Num_Pos_UD As Integer
        Get
            Return KitsData(GKHome_Offset + Kit_Short_Num_Pos_UD_Offset)
        End Get
        Set(value As Integer)
            KitsData(GKHome_Offset + Kit_Short_Num_Pos_UD_Offset) = value
        End Set
    End Property
    ''' <summary>
    ''' Byte 26 (4 + &amp;H16).
    ''' </summary>
    Public Property GKHome_Font_Pos As Integer
        Get
            Return KitsData(GKHome_Offset + Kit_Font_Pos_Offset)
        End Get
        Set(value As Integer)
            KitsData(GKHome_Offset + Kit_Font_Pos_Offset) = value
        End Set
    End Property
    ''' <summary>
    ''' Byte 27 (4 + &amp;H17).
    ''' </summary>
    Public Property GKHome_Font_Size As Integer
        Get
            Return KitsData(GKHome_Offset + Kit_Font_Size_Offset)
        End Get
        Set(value As Integer)
            KitsData(GKHome_Offset + Kit_Font_Size_Offset) = value
        End Set
    End Property
    ''' <summary>
    ''' Byte 28 (4 + &amp;H18).
    ''' </summary>
    Public Property GKHome_Long_Sleeve_Badge_Left_Pos As Integer
        Get
            Return KitsData(GKHome_Offset + Kit_Long_Sleeve_Badge_Left_Pos_Offset)
        End Get
        Set(value As Integer)
            KitsData(GKHome_Offset + Kit_Long_Sleeve_Badge_Left_Pos_Offset) = value
        End Set
    End Property
    ''' <summary>
    ''' Byte 29 (4 + &amp;H19).
    ''' </summary>
    Public Property GKHome_Short_Sleeve_Badge_Left_Pos As Integer
        Get
            Return KitsData(GKHome_Offset + Kit_Short_Sleeve_Badge_Left_Pos_Offset)
        End Get
        Set(value As Integer)
            KitsData(GKHome_Offset + Kit_Short_Sleeve_Badge_Left_Pos_Offset) = value
        End Set
    End Property
    ''' <summary>
    ''' Byte 30 (4 + &amp;H1A).
    ''' </summary>
    Public Property GKHome_Long_Sleeve_Badge_Right_Pos As Integer
        Get
            Return KitsData(GKHome_Offset + Kit_Long_Sleeve_Badge_Right_Pos_Offset)
        End Get
        Set(value As Integer)
            KitsData(GKHome_Offset + Kit_Long_Sleeve_Badge_Right_Pos_Offset) = value
        End Set
    End Property
    ''' <summary>
    ''' Byte 31 (4 + &amp;H1B), the goalkeeper block's last byte; the home block starts right after
    ''' it at 32.
    ''' </summary>
    Public Property GKHome_Short_Sleeve_Badge_Right_Pos As Integer
        Get
            Return KitsData(GKHome_Offset + Kit_Short_Sleeve_Badge_Right_Pos_Offset)
        End Get
        Set(value As Integer)
            KitsData(GKHome_Offset + Kit_Short_Sleeve_Badge_Right_Pos_Offset) = value
        End Set
    End Property
    ''' <summary>
    ''' Home model word at bytes 32 and 33 (&amp;H20 + 0), with the same low-16-bit write.
    ''' </summary>
    Public Property PlHome3DModel As Integer
        Get
            Return BitConverter.ToUInt16(KitsData, PlHome_Offset + Kit_Model_Offset)
        End Get
        Set(value As Integer)
            Buffer.BlockCopy(BitConverter.GetBytes(value), 0, KitsData, PlHome_Offset + Kit_Model_Offset, 2)
        End Set
    End Property
    ''' <summary>
    ''' Byte 34 (32 + 2).
    ''' </summary>
    Public Property PlHomeCollar As Integer
        Get
            Return KitsData(PlHome_Offset + Kit_Collar_Offset)
        End Get
        Set(value As Integer)
            KitsData(PlHome_Offset + Kit_Collar_Offset) = value
        End Set
    End Property
    ''' <summary>
    ''' Bit 0 of byte 35 (32 + 3); writing it keeps the other seven bits of that byte.
    ''' </summary>
    Public Property PlHomeFlag As Boolean
        Get
            Return Read_Bits(PlHome_Offset + Kit_Bits1_Offset, 0, 1) = 1
        End Get
        Set(value As Boolean)
            Write_Bits(PlHome_Offset + Kit_Bits1_Offset, 0, 1, If(value, 1, 0))
        End Set
    End Property
    ''' <summary>
    ''' Bit 1 of byte 35, read as 0 or 1.
    ''' </summary>
    Public Property PlHome_Tecfit As Integer
        Get
            Return Read_Bits(PlHome_Offset + Kit_Bits1_Offset, 1, 1)
        End Get
        Set(value As Integer)
            Write_Bits(PlHome_Offset + Kit_Bits1_Offset, 1, 1, value)
        End Set
    End Property
    ''' <summary>
    ''' Bits 2 and 3 of byte 35, range 0 to 3.
    ''' </summary>
    Public Property PlHomeBackNameLoc As Integer
        Get
            Return Read_Bits(PlHome_Offset + Kit_Bits1_Offset, 2, 2)
        End Get
        Set(value As Integer)
            Write_Bits(PlHome_Offset + Kit_Bits1_Offset, 2, 2, value)
        End Set
    End Property
    ''' <summary>
    ''' Bits 4 and 5 of byte 35, so a byte of &amp;H30 reads as 3.
    ''' </summary>
    Public Property PlHomeShortNumLoc As Integer
        Get
            Return Read_Bits(PlHome_Offset + Kit_Bits1_Offset, 4, 2)
        End Get
        Set(value As Integer)
            Write_Bits(PlHome_Offset + Kit_Bits1_Offset, 4, 2, value)
        End Set
    End Property
    ''' <summary>
    ''' Bits 6 and 7 of byte 35, the top two bits.
    ''' </summary>
    Public Property PlHomeFrontNumLoc As Integer
        Get
            Return Read_Bits(PlHome_Offset + Kit_Bits1_Offset, 6, 2)
        End Get
        Set(value As Integer)
            Write_Bits(PlHome_Offset + Kit_Bits1_Offset, 6, 2, value)
        End Set
    End Property
    ''' <summary>
    ''' Low nibble of byte 36 (32 + 4), range 0 to 15.
    ''' </summary>
    Public Property PlHomeNameShape As Integer
        Get
            Return Read_Bits(PlHome_Offset + Kit_Bits2_Offset, 0, 4)
        End Get
        Set(value As Integer)
            Write_Bits(PlHome_Offset + Kit_Bits2_Offset, 0, 4, value)
        End Set
    End Property
    ''' <summary>
    ''' High nibble of byte 36. A byte of &amp;HA5 reads as Sleeve 10 here and NameShape 5 in the
    ''' property above.
    ''' </summary>
    Public Property PlHomeSleeve As Integer
        Get
            Return Read_Bits(PlHome_Offset + Kit_Bits2_Offset, 4, 4)
        End Get
        Set(value As Integer)
            Write_Bits(PlHome_Offset + Kit_Bits2_Offset, 4, 4, value)
        End Set
    End Property
    ''' <summary>
    ''' Byte 37 (32 + 5).
    ''' </summary>
    Public Property PlHome_Icon_Formation As Integer
        Get
            Return KitsData(PlHome_Offset + Kit_Icon_Formation_Offset)
        End Get
        Set(value As Integer)
            KitsData(PlHome_Offset + Kit_Icon_Formation_Offset) = value
        End Set
    End Property
    ''' <summary>
    ''' Bytes 38 and 39 (32 + 6). Writing 65536 stores 0, because its low 16 bits are zero.
    ''' </summary>
    Public Property PlHome_Shirt_Color As Integer
        Get
            Return BitConverter.ToUInt16(KitsData, PlHome_Offset + Kit_Shirt_Color_Offset)
        End Get
        Set(value As Integer)
            Buffer.BlockCopy(BitConverter.GetBytes(value), 0, KitsData, PlHome_Offset + Kit_Shirt_Color_Offset, 2)
        End Set
    End Property
    ''' <summary>
    ''' Bytes 40 and 41 (32 + 8).
    ''' </summary>
    Public Property PlHome_Short_Color As Integer
        Get
            Return BitConverter.ToUInt16(KitsData, PlHome_Offset + Kit_Short_Color_Offset)
        End Get
        Set(value As Integer)
            Buffer.BlockCopy(BitConverter.GetBytes(value), 0, KitsData, PlHome_Offset + Kit_Short_Color_Offset, 2)
        End Set
    End Property
    ''' <summary>
    ''' Bytes 42 and 43 (32 + &amp;HA).
    ''' </summary>
    Public Property PlHome_Socks_Color As Integer
        Get
            Return BitConverter.ToUInt16(KitsData, PlHome_Offset + Kit_Socks_Color_Offset)
        End Get
        Set(value As Integer)
            Buffer.BlockCopy(BitConverter.GetBytes(value), 0, KitsData, PlHome_Offset + Kit_Socks_Color_Offset, 2)
        End Set
    End Property
    ''' <summary>
    ''' Bytes 44 and 45 (32 + &amp;HC).
    ''' </summary>
    Public Property PlHome_Shirt_Second_Color As Integer
        Get
            Return BitConverter.ToUInt16(KitsData, PlHome_Offset + Kit_Shirt_Second_Color_Offset)
        End Get
        Set(value As Integer)
            Buffer.BlockCopy(BitConverter.GetBytes(value), 0, KitsData, PlHome_Offset + Kit_Shirt_Second_Color_Offset, 2)
        End Set
    End Property
    ''' <summary>
    ''' Byte 46 (32 + &amp;HE).
    ''' </summary>
    Public Property PlHomeBack_Num_Pos_LR As Integer
        Get
            Return KitsData(PlHome_Offset + Kit_Back_Num_Pos_LR_Offset)
        End Get
        Set(value As Integer)
            KitsData(PlHome_Offset + Kit_Back_Num_Pos_LR_Offset) = value
        End Set
    End Property
    ''' <summary>
    ''' Byte 47 (32 + &amp;HF).
    ''' </summary>
    Public Property PlHomeBack_Num_Size As Integer
        Get
            Return KitsData(PlHome_Offset + Kit_Back_Num_Size_Offset)
        End Get
        Set(value As Integer)
            KitsData(PlHome_Offset + Kit_Back_Num_Size_Offset) = value
        End Set
    End Property
    ''' <summary>
    ''' Byte 48 (32 + &amp;H10).
    ''' </summary>
    Public Property PlHomeFront_Num_Size As Integer
        Get
            Return KitsData(PlHome_Offset + Kit_Front_Num_Size_Offset)
        End Get
        Set(value As Integer)
            KitsData(PlHome_Offset + Kit_Front_Num_Size_Offset) = value
        End Set
    End Property
    ''' <summary>
    ''' Byte 49 (32 + &amp;H11).
    ''' </summary>
    Public Property PlHomeFront_Num_Pos_UD As Integer
        Get
            Return KitsData(PlHome_Offset + Kit_Front_Num_Pos_UD_Offset)
        End Get
        Set(value As Integer)
            KitsData(PlHome_Offset + Kit_Front_Num_Pos_UD_Offset) = value
        End Set
    End Property
    ''' <summary>
    ''' Byte 50 (32 + &amp;H12).
    ''' </summary>
    Public Property PlHomeFront_Num_Pos_LR As Integer
        Get
            Return KitsData(PlHome_Offset + Kit_Front_Num_Pos_LR_Offset)
        End Get
        Set(value As Integer)
            KitsData(PlHome_Offset + Kit_Front_Num_Pos_LR_Offset) = value
        End Set
    End Property
    ''' <summary>
    ''' Byte 51 (32 + &amp;H13).
    ''' </summary>
    Public Property PlHomeShort_Num_Size As Integer
        Get
            Return KitsData(PlHome_Offset + Kit_Short_Num_Size_Offset)
        End Get
        Set(value As Integer)
            KitsData(PlHome_Offset + Kit_Short_Num_Size_Offset) = value
        End Set
    End Property
    ''' <summary>
    ''' Byte 52 (32 + &amp;H14).
    ''' </summary>
    Public Property PlHomeShort_Num_Pos_LR As Integer
        Get
            Return KitsData(PlHome_Offset + Kit_Short_Num_Pos_LR_Offset)
        End Get
        Set(value As Integer)
            KitsData(PlHome_Offset + Kit_Short_Num_Pos_LR_Offset) = value
        End Set
    End Property
    ''' <summary>
    ''' Byte 53 (32 + &amp;H15).
    ''' </summary>
    Public Property PlHomeShort_Num_Pos_UD As Integer
        Get
            Return KitsData(PlHome_Offset + Kit_Short_Num_Pos_UD_Offset)
        End Get
        Set(value As Integer)
            KitsData(PlHome_Offset + Kit_Short_Num_Pos_UD_Offset) = value
        End Set
    End Property
    ''' <summary>
    ''' Byte 54 (32 + &amp;H16).
    ''' </summary>
    Public Property PlHome_Font_Pos As Integer
        Get
            Return KitsData(PlHome_Offset + Kit_Font_Pos_Offset)
        End Get
        Set(value As Integer)
            KitsData(PlHome_Offset + Kit_Font_Pos_Offset) = value
        End Set
    End Property
    ''' <summary>
    ''' Byte 55 (32 + &amp;H17).
    ''' </summary>
    Public Property PlHome_Font_Size As Integer
        Get
            Return KitsData(PlHome_Offset + Kit_Font_Size_Offset)
        End Get
        Set(value As Integer)
            KitsData(PlHome_Offset + Kit_Font_Size_Offset) = value
        End Set
    End Property
    ''' <summary>
    ''' Byte 56 (32 + &amp;H18).
    ''' </summary>
    Public Property PlHome_Long_Sleeve_Badge_Left_Pos As Integer
        Get
            Return KitsData(PlHome_Offset + Kit_Long_Sleeve_Badge_Left_Pos_Offset)
        End Get
        Set(value As Integer)
            KitsData(PlHome_Offset + Kit_Long_Sleeve_Badge_Left_Pos_Offset) = value
        End Set
    End Property
    ''' <summary>
    ''' Byte 57 (32 + &amp;H19).
    ''' </summary>
    Public Property PlHome_Short_Sleeve_Badge_Left_Pos As Integer
        Get
            Return KitsData(PlHome_Offset + Kit_Short_Sleeve_Badge_Left_Pos_Offset)
        End Get
        Set(value As Integer)
            KitsData(PlHome_Offset + Kit_Short_Sleeve_Badge_Left_Pos_Offset) = value
        End Set
    End Property
    ''' <summary>
    ''' Byte 58 (32 + &amp;H1A).
    ''' </summary>
    Public Property PlHome_Long_Sleeve_Badge_Right_Pos As Integer
        Get
            Return KitsData(PlHome_Offset + Kit_Long_Sleeve_Badge_Right_Pos_Offset)
        End Get
        Set(value As Integer)
            KitsData(PlHome_Offset + Kit_Long_Sleeve_Badge_Right_Pos_Offset) = value
        End Set
    End Property
    ''' <summary>
    ''' Byte 59 (32 + &amp;H1B), the home block's last byte; the away block begins at 60.
    ''' </summary>
    Public Property PlHome_Short_Sleeve_Badge_Right_Pos As Integer
        Get
            Return KitsData(PlHome_Offset + Kit_Short_Sleeve_Badge_Right_Pos_Offset)
        End Get
        Set(value As Integer)
            KitsData(PlHome_Offset + Kit_Short_Sleeve_Badge_Right_Pos_Offset) = value
        End Set
    End Property
    ''' <summary>
    ''' Away model word at bytes 60 and 61 (&amp;H3C + 0), read unsigned and written as the low 16
    ''' bits.
    ''' </summary>
    Public Property PlAway3DModel As Integer
        Get
            Return BitConverter.ToUInt16(KitsData, PlAway_Offset + Kit_Model_Offset)
        End Get
        Set(value As Integer)
            Buffer.BlockCopy(BitConverter.GetBytes(value), 0, KitsData, PlAway_Offset + Kit_Model_Offset, 2)
        End Set
    End Property
    ''' <summary>
    ''' Byte 62 (60 + 2).
    ''' </summary>
    Public Property PlAwayCollar As Integer
        Get
            Return KitsData(PlAway_Offset + Kit_Collar_Offset)
        End Get
        Set(value As Integer)
            KitsData(PlAway_Offset + Kit_Collar_Offset) = value
        End Set
    End Property
    ''' <summary>
    ''' Bit 0 of byte 63 (60 + 3).
    ''' </summary>
    Public Property PlAwayFlag As Boolean
        Get
            Return Read_Bits(PlAway_Offset + Kit_Bits1_Offset, 0, 1) = 1
        End Get
        Set(value As Boolean)
            Write_Bits(PlAway_Offset + Kit_Bits1_Offset, 0, 1, If(value, 1, 0))
        End Set
    End Property
    ''' <summary>
    ''' Bit 1 of byte 63, read as 0 or 1.
    ''' </summary>
    Public Property PlAway_Tecfit As Integer
        Get
            Return Read_Bits(PlAway_Offset + Kit_Bits1_Offset, 1, 1)
        End Get
        Set(value As Integer)
            Write_Bits(PlAway_Offset + Kit_Bits1_Offset, 1, 1, value)
        End Set
    End Property
    ''' <summary>
    ''' Bits 2 and 3 of byte 63, range 0 to 3.
    ''' </summary>
    Public Property PlAwayBackNameLoc As Integer
        Get
            Return Read_Bits(PlAway_Offset + Kit_Bits1_Offset, 2, 2)
        End Get
        Set(value As Integer)
            Write_Bits(PlAway_Offset + Kit_Bits1_Offset, 2, 2, value)
        End Set
    End Property
    ''' <summary>
    ''' Bits 4 and 5 of byte 63, range 0 to 3.
    ''' </summary>
    Public Property PlAwayShortNumLoc As Integer
        Get
            Return Read_Bits(PlAway_Offset + Kit_Bits1_Offset, 4, 2)
        End Get
        Set(value As Integer)
            Write_Bits(PlAway_Offset + Kit_Bits1_Offset, 4, 2, value)
        End Set
    End Property
    ''' <summary>
    ''' Bits 6 and 7 of byte 63. Writing -1 sets both, since (-1 &lt;&lt; 6) And &amp;HC0 =
    ''' &amp;HC0.
    ''' </summary>
    Public Property PlAwayFrontNumLoc As Integer
        Get
            Return Read_Bits(PlAway_Offset + Kit_Bits1_Offset, 6, 2)
        End Get
        Set(value As Integer)
            Write_Bits(PlAway_Offset + Kit_Bits1_Offset, 6, 2, value)
        End Set
    End Property
    ''' <summary>
    ''' Low nibble of byte 64 (60 + 4).
    ''' </summary>
    Public Property PlAwayNameShape As Integer
        Get
            Return Read_Bits(PlAway_Offset + Kit_Bits2_Offset, 0, 4)
        End Get
        Set(value As Integer)
            Write_Bits(PlAway_Offset + Kit_Bits2_Offset, 0, 4, value)
        End Set
    End Property
    ''' <summary>
    ''' High nibble of byte 64, range 0 to 15.
    ''' </summary>
    Public Property PlAwaySleeve As Integer
        Get
            Return Read_Bits(PlAway_Offset + Kit_Bits2_Offset, 4, 4)
        End Get
        Set(value As Integer)
            Write_Bits(PlAway_Offset + Kit_Bits2_Offset, 4, 4, value)
        End Set
    End Property
    ''' <summary>
    ''' Byte 65 (60 + 5).
    ''' </summary>
    Public Property PlAway_Icon_Formation As Integer
        Get
            Return KitsData(PlAway_Offset + Kit_Icon_Formation_Offset)
        End Get
        Set(value As Integer)
            KitsData(PlAway_Offset + Kit_Icon_Formation_Offset) = value
        End Set
    End Property
    ''' <summary>
    ''' Bytes 66 and 67 (60 + 6).
    ''' </summary>
    Public Property PlAway_Shirt_Color As Integer
        Get
            Return BitConverter.ToUInt16(KitsData, PlAway_Offset + Kit_Shirt_Color_Offset)
        End Get
        Set(value As Integer)
            Buffer.BlockCopy(BitConverter.GetBytes(value), 0, KitsData, PlAway_Offset + Kit_Shirt_Color_Offset, 2)
        End Set
    End Property
    ''' <summary>
    ''' Bytes 68 and 69 (60 + 8).
    ''' </summary>
    Public Property PlAway_Short_Color As Integer
        Get
            Return BitConverter.ToUInt16(KitsData, PlAway_Offset + Kit_Short_Color_Offset)
        End Get
        Set(value As Integer)
            Buffer.BlockCopy(BitConverter.GetBytes(value), 0, KitsData, PlAway_Offset + Kit_Short_Color_Offset, 2)
        End Set
    End Property
    ''' <summary>
    ''' Bytes 70 and 71 (60 + &amp;HA).
    ''' </summary>
    Public Property PlAway_Socks_Color As Integer
        Get
            Return BitConverter.ToUInt16(KitsData, PlAway_Offset + Kit_Socks_Color_Offset)
        End Get
        Set(value As Integer)
            Buffer.BlockCopy(BitConverter.GetBytes(value), 0, KitsData, PlAway_Offset + Kit_Socks_Color_Offset, 2)
        End Set
    End Property
    ''' <summary>
    ''' Bytes 72 and 73 (60 + &amp;HC).
    ''' </summary>
    Public Property PlAway_Shirt_Second_Color As Integer
        Get
            Return BitConverter.ToUInt16(KitsData, PlAway_Offset + Kit_Shirt_Second_Color_Offset)
        End Get
        Set(value As Integer)
            Buffer.BlockCopy(BitConverter.GetBytes(value), 0, KitsData, PlAway_Offset + Kit_Shirt_Second_Color_Offset, 2)
        End Set
    End Property
    ''' <summary>
    ''' Byte 74 (60 + &amp;HE).
    ''' </summary>
    Public Property PlAwayBack_Num_Pos_LR As Integer
        Get
            Return KitsData(PlAway_Offset + Kit_Back_Num_Pos_LR_Offset)
        End Get
        Set(value As Integer)
            KitsData(PlAway_Offset + Kit_Back_Num_Pos_LR_Offset) = value
        End Set
    End Property
    ''' <summary>
    ''' Byte 75 (60 + &amp;HF).
    ''' </summary>
    Public Property PlAwayBack_Num_Size As Integer
        Get
            Return KitsData(PlAway_Offset + Kit_Back_Num_Size_Offset)
        End Get
        Set(value As Integer)
            KitsData(PlAway_Offset + Kit_Back_Num_Size_Offset) = value
        End Set
    End Property
    ''' <summary>
    ''' Byte 76 (60 + &amp;H10).
    ''' </summary>
    Public Property PlAwayFront_Num_Size As Integer
        Get
            Return KitsData(PlAway_Offset + Kit_Front_Num_Size_Offset)
        End Get
        Set(value As Integer)
            KitsData(PlAway_Offset + Kit_Front_Num_Size_Offset) = value
        End Set
    End Property
    ''' <summary>
    ''' Byte 77 (60 + &amp;H11).
    ''' </summary>
    Public Property PlAwayFront_Num_Pos_UD As Integer
        Get
            Return KitsData(PlAway_Offset + Kit_Front_Num_Pos_UD_Offset)
        End Get
        Set(value As Integer)
            KitsData(PlAway_Offset + Kit_Front_Num_Pos_UD_Offset) = value
        End Set
    End Property
    ''' <summary>
    ''' Byte 78 (60 + &amp;H12).
    ''' </summary>
    Public Property PlAwayFront_Num_Pos_LR As Integer
        Get
            Return KitsData(PlAway_Offset + Kit_Front_Num_Pos_LR_Offset)
        End Get
        Set(value As Integer)
            KitsData(PlAway_Offset + Kit_Front_Num_Pos_LR_Offset) = value
        End Set
    End Property
    ''' <summary>
    ''' Byte 79 (60 + &amp;H13).
    ''' </summary>
    Public Property PlAwayShort_Num_Size As Integer
        Get
            Return KitsData(PlAway_Offset + Kit_Short_Num_Size_Offset)
        End Get
        Set(value As Integer)
            KitsData(PlAway_Offset + Kit_Short_Num_Size_Offset) = value
        End Set
    End Property
    ''' <summary>
    ''' Byte 80 (60 + &amp;H14).
    ''' </summary>
    Public Property PlAwayShort_Num_Pos_LR As Integer
        Get
            Return KitsData(PlAway_Offset + Kit_Short_Num_Pos_LR_Offset)
        End Get
        Set(value As Integer)
            KitsData(PlAway_Offset + Kit_Short_Num_Pos_LR_Offset) = value
        End Set
    End Property
    ''' <summary>
    ''' Byte 81 (60 + &amp;H15).
    ''' </summary>
    Public Property PlAwayShort_Num_Pos_UD As Integer
        Get
            Return KitsData(PlAway_Offset + Kit_Short_Num_Pos_UD_Offset)
        End Get
        Set(value As Integer)
            KitsData(PlAway_Offset + Kit_Short_Num_Pos_UD_Offset) = value
        End Set
    End Property
    ''' <summary>
    ''' Byte 82 (60 + &amp;H16).
    ''' </summary>
    Public Property PlAway_Font_Pos As Integer
        Get
            Return KitsData(PlAway_Offset + Kit_Font_Pos_Offset)
        End Get
        Set(value As Integer)
            KitsData(PlAway_Offset + Kit_Font_Pos_Offset) = value
        End Set
    End Property
    ''' <summary>
    ''' Byte 83 (60 + &amp;H17).
    ''' </summary>
    Public Property PlAway_Font_Size As Integer
        Get
            Return KitsData(PlAway_Offset + Kit_Font_Size_Offset)
        End Get
        Set(value As Integer)
            KitsData(PlAway_Offset + Kit_Font_Size_Offset) = value
        End Set
    End Property
    ''' <summary>
    ''' Byte 84 (60 + &amp;H18).
    ''' </summary>
    Public Property PlAway_Long_Sleeve_Badge_Left_Pos As Integer
        Get
            Return KitsData(PlAway_Offset + Kit_Long_Sleeve_Badge_Left_Pos_Offset)
        End Get
        Set(value As Integer)
            KitsData(PlAway_Offset + Kit_Long_Sleeve_Badge_Left_Pos_Offset) = value
        End Set
    End Property
    ''' <summary>
    ''' Byte 85 (60 + &amp;H19).
    ''' </summary>
    Public Property PlAway_Short_Sleeve_Badge_Left_Pos As Integer
        Get
            Return KitsData(PlAway_Offset + Kit_Short_Sleeve_Badge_Left_Pos_Offset)
        End Get
        Set(value As Integer)
            KitsData(PlAway_Offset + Kit_Short_Sleeve_Badge_Left_Pos_Offset) = value
        End Set
    End Property
    ''' <summary>
    ''' Byte 86 (60 + &amp;H1A).
    ''' </summary>
    Public Property PlAway_Long_Sleeve_Badge_Right_Pos As Integer
        Get
            Return KitsData(PlAway_Offset + Kit_Long_Sleeve_Badge_Right_Pos_Offset)
        End Get
        Set(value As Integer)
            KitsData(PlAway_Offset + Kit_Long_Sleeve_Badge_Right_Pos_Offset) = value
        End Set
    End Property
    ''' <summary>
    ''' Byte 87 (60 + &amp;H1B), the last index of the 88-byte record, so a KitsData shorter than 88
    ''' bytes fails here even when every lower offset works.
    ''' </summary>
    Public Property PlAway_Short_Sleeve_Badge_Right_Pos As Integer
        Get
            Return KitsData(PlAway_Offset + Kit_Short_Sleeve_Badge_Right_Pos_Offset)
        End Get
        Set(value As Integer)
            KitsData(PlAway_Offset + Kit_Short_Sleeve_Badge_Right_Pos_Offset) = value
        End Set
    End Property

End Class
