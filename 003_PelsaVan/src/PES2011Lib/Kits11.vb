Namespace Global.PES2011Lib

    ''' <summary>
    ''' The kits of one 2011 team (Data_Kits_Lenght_2011 = 388 bytes, the length the Editeur's team
    ''' swap copies, the 2010 one): the 2010 record (PES2010Lib.Kits10), a 4-byte header and four
    ''' kit blocks of 96 bytes (GK home at 4, PL home at 100, PL away at 196, GK away at 292), each
    ''' with Kits14's 28-byte block at its start. The 2011 callers read all of Kits14's block fields
    ''' for the four kits; they are read here at Kits14's offsets inside each block.
    ''' </summary>
    Public Class Kits11
        Inherits PES2010Lib.Kits10

        ''' <summary>
        ''' Position of the two-byte team number inside KitsData. Bytes 2 and 3 of the four-byte
        ''' header come before GKHome_Offset, and no property in this class reads or writes them.
        ''' </summary>
        Dim IDTeam_Offset As Integer = &H0
        ''' <summary>
        ''' The four kit blocks start 96 bytes apart. Adding the same field offset to each start
        ''' reaches the same field in each kit: the shirt colour, for example, sits at 10, 106, 202
        ''' and 298.
        ''' </summary>
        Dim GKHome_Offset As Integer = 4
        Dim PlHome_Offset As Integer = 100
        Dim PlAway_Offset As Integer = 196
        Dim GKAway_Offset As Integer = 292

        ''' <summary>
        ''' These offsets are relative to the start of a kit block. Every property adds one of them
        ''' to one of the four block starts. Changing a value here therefore moves that field for
        ''' all four kits at once, not just one.
        ''' </summary>
        Dim Kit_Model_Offset As Integer = &H0
        Dim Kit_Collar_Offset As Integer = &H2
        ''' <summary>
        ''' Bits1 and Bits2 are single bytes that hold packed values. The properties reach them only
        ''' through Read_Bits and Write_Bits, so the other bits of the same byte keep their contents
        ''' when one field is written.
        ''' </summary>
        Dim Kit_Bits1_Offset As Integer = &H3
        Dim Kit_Bits2_Offset As Integer = &H4
        Dim Kit_Icon_Formation_Offset As Integer = &H5
        ''' <summary>
        ''' The four colours are two bytes each, at 6, 8, 10 and 12. Each offset leaves room for
        ''' both bytes before the next field, so BitConverter reads and BlockCopy writes never
        ''' overlap a neighbour.
        ''' </summary>
        Dim Kit_Shirt_Color_Offset As Integer = &H6
        Dim Kit_Short_Color_Offset As Integer = &H8
        Dim Kit_Socks_Color_Offset As Integer = &HA
        Dim Kit_Shirt_Second_Color_Offset As Integer = &HC
        ''' <summary>
        ''' From 14 up to 27 every field is a single byte. The last one, at 27, is the final byte of
        ''' the 28-byte layout these offsets describe.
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
        ''' Shifts the byte right by Shift, then keeps the low Width bits. For example, byte 0xA5
        ''' with Shift 4 and Width 4 gives 0xA5 &gt;&gt; 4 = 0x0A, And 0x0F = 10. The result always
        ''' lies between 0 and 2^Width - 1, whatever the other bits of the byte hold.
        ''' </summary>
        Private Function Read_Bits(Offset As Integer, Shift As Integer, Width As Integer) As Integer
            Return (KitsData(Offset) >> Shift) And ((1 << Width) - 1)
        End Function
        ''' <summary>
        ''' Clears the Width bits at Shift, then ORs in the new value, masked first. A value too
        ''' large or negative cannot reach the neighbouring bits. For example, byte 0x35 with Shift
        ''' 4, Width 4 and value 0xA: mask 0xF0, 0x35 And Not 0xF0 = 0x05, (0xA &lt;&lt; 4) And 0xF0
        ''' = 0xA0, and the stored byte is 0xA5.
        ''' </summary>
        Private Sub Write_Bits(Offset As Integer, Shift As Integer, Width As Integer, value As Integer)
            ' Width 1 at Shift 1 gives mask 0x02, and Width 4 at Shift 4 gives 0xF0. These are the
            ' two pairs the properties pass, and both stay inside one byte.
            Dim Mask As Integer = ((1 << Width) - 1) << Shift
            ' The Byte widens to Integer before And Not Mask, so its upper bits stay zero. With
            ' masks inside one byte, the combined value stays within 0 to 255 and the CByte
            ' conversion cannot overflow.
            KitsData(Offset) = CByte((KitsData(Offset) And Not Mask) Or ((value << Shift) And Mask))
        End Sub

        ''' <summary>
        ''' Reads bytes 0 and 1 as an unsigned 16-bit number in the machine's byte order, which is
        ''' little-endian on x86 and x64. The result is always 0 to 65535.
        ''' </summary>
        Public Property IDTeam As Integer
            Get
                Return BitConverter.ToUInt16(KitsData, IDTeam_Offset)
            End Get
            Set(value As Integer)
                ' GetBytes of an Integer returns four bytes, and only the first two are copied. On
                ' a little-endian machine these are the low 16 bits. So 300 is stored as 0x2C,
                ' 0x01 and reads back as 300, 70000 (0x11170) reads back as 4464 (0x1170), and -1
                ' reads back as 65535.
                Buffer.BlockCopy(BitConverter.GetBytes(value), 0, KitsData, IDTeam_Offset, 2)
            End Set
        End Property

        ''' <summary>
        ''' Each one-byte goalkeeper-away property reads the byte at GKAway_Offset plus its field
        ''' offset. This one is 292 + 14 = 306, and it returns 0 to 255.
        ''' </summary>
        Public Property GKAwayBack_Num_Pos_LR As Integer
            Get
                Return KitsData(GKAway_Offset + Kit_Back_Num_Pos_LR_Offset)
            End Get
            Set(value As Integer)
                ' Storing an Integer into a Byte element converts it implicitly. A value outside 0
                ' to 255 makes that conversion throw an OverflowException under VB's default
                ' integer checks, and the byte keeps its old value.
                KitsData(GKAway_Offset + Kit_Back_Num_Pos_LR_Offset) = value
            End Set
        End Property

        ''' <summary>
        ''' Absolute position 292 + 15 = 307, the byte right after the back number position at 306.
        ''' </summary>
        Public Property GKAwayBack_Num_Size As Integer
            Get
                Return KitsData(GKAway_Offset + Kit_Back_Num_Size_Offset)
            End Get
            Set(value As Integer)
                KitsData(GKAway_Offset + Kit_Back_Num_Size_Offset) = value
            End Set
        End Property

        ''' <summary>
        ''' Absolute position 292 + 18 = 310. In the block it comes after the up/down byte at 309,
        ''' even though it is declared before it here.
        ''' </summary>
        Public Property GKAwayFront_Num_Pos_LR As Integer
            Get
                Return KitsData(GKAway_Offset + Kit_Front_Num_Pos_LR_Offset)
            End Get
            Set(value As Integer)
                KitsData(GKAway_Offset + Kit_Front_Num_Pos_LR_Offset) = value
            End Set
        End Property

        Public Property GKAwayFront_Num_Pos_UD As Integer
            Get
                Return KitsData(GKAway_Offset + Kit_Front_Num_Pos_UD_Offset)
            End Get
            Set(value As Integer)
                KitsData(GKAway_Offset + Kit_Front_Num_Pos_UD_Offset) = value
            End Set
        End Property

        ''' <summary>
        ''' Absolute position 292 + 16 = 308, between the back number size at 307 and the front
        ''' number up/down byte at 309.
        ''' </summary>
        Public Property GKAwayFront_Num_Size As Integer
            Get
                Return KitsData(GKAway_Offset + Kit_Front_Num_Size_Offset)
            End Get
            Set(value As Integer)
                KitsData(GKAway_Offset + Kit_Front_Num_Size_Offset) = value
            End Set
        End Property

        ''' <summary>
        ''' The three short-number bytes sit at 311 (size), 312 (this one) and 313 (up/down), in
        ''' that order inside the block.
        ''' </summary>
        Public Property GKAwayShort_Num_Pos_LR As Integer
            Get
                Return KitsData(GKAway_Offset + Kit_Short_Num_Pos_LR_Offset)
            End Get
            Set(value As Integer)
                KitsData(GKAway_Offset + Kit_Short_Num_Pos_LR_Offset) = value
            End Set
        End Property

        Public Property GKAwayShort_Num_Pos_UD As Integer
            Get
                Return KitsData(GKAway_Offset + Kit_Short_Num_Pos_UD_Offset)
            End Get
            Set(value As Integer)
                KitsData(GKAway_Offset + Kit_Short_Num_Pos_UD_Offset) = value
            End Set
        End Property

        Public Property GKAwayShort_Num_Size As Integer
            Get
                Return KitsData(GKAway_Offset + Kit_Short_Num_Size_Offset)
            End Get
            Set(value As Integer)
                KitsData(GKAway_Offset + Kit_Short_Num_Size_Offset) = value
            End Set
        End Property

        ''' <summary>
        ''' The font position and font size bytes are adjacent, at 314 and 315, just after the
        ''' short-number bytes.
        ''' </summary>
        Public Property GKAway_Font_Pos As Integer
            Get
                Return KitsData(GKAway_Offset + Kit_Font_Pos_Offset)
            End Get
            Set(value As Integer)
                KitsData(GKAway_Offset + Kit_Font_Pos_Offset) = value
            End Set
        End Property

        Public Property GKAway_Font_Size As Integer
            Get
                Return KitsData(GKAway_Offset + Kit_Font_Size_Offset)
            End Get
            Set(value As Integer)
                KitsData(GKAway_Offset + Kit_Font_Size_Offset) = value
            End Set
        End Property

        ''' <summary>
        ''' Absolute position 292 + 5 = 297. It is a whole byte lying between the packed Bits2 byte
        ''' at 296 and the shirt colour starting at 298.
        ''' </summary>
        Public Property GKAway_Icon_Formation As Integer
            Get
                Return KitsData(GKAway_Offset + Kit_Icon_Formation_Offset)
            End Get
            Set(value As Integer)
                KitsData(GKAway_Offset + Kit_Icon_Formation_Offset) = value
            End Set
        End Property

        ''' <summary>
        ''' The long-sleeve badges are at 316 (left) and 318 (right). The short-sleeve badges at 317
        ''' and 319 interleave with them, so the left and right pairs are not contiguous.
        ''' </summary>
        Public Property GKAway_Long_Sleeve_Badge_Left_Pos As Integer
            Get
                Return KitsData(GKAway_Offset + Kit_Long_Sleeve_Badge_Left_Pos_Offset)
            End Get
            Set(value As Integer)
                KitsData(GKAway_Offset + Kit_Long_Sleeve_Badge_Left_Pos_Offset) = value
            End Set
        End Property

        Public Property GKAway_Long_Sleeve_Badge_Right_Pos As Integer
            Get
                Return KitsData(GKAway_Offset + Kit_Long_Sleeve_Badge_Right_Pos_Offset)
            End Get
            Set(value As Integer)
                KitsData(GKAway_Offset + Kit_Long_Sleeve_Badge_Right_Pos_Offset) = value
            End Set
        End Property

        ''' <summary>
        ''' Colours are read as two bytes with ToUInt16 and written back as the low two bytes of the
        ''' Integer, with the same range and truncation as IDTeam. This one covers bytes 298 and
        ''' 299.
        ''' </summary>
        Public Property GKAway_Shirt_Color As Integer
            Get
                Return BitConverter.ToUInt16(KitsData, GKAway_Offset + Kit_Shirt_Color_Offset)
            End Get
            Set(value As Integer)
                Buffer.BlockCopy(BitConverter.GetBytes(value), 0, KitsData, GKAway_Offset + Kit_Shirt_Color_Offset, 2)
            End Set
        End Property

        ''' <summary>
        ''' Bytes 304 and 305, the last of the four colour fields before the one-byte number fields
        ''' start at 306.
        ''' </summary>
        Public Property GKAway_Shirt_Second_Color As Integer
            Get
                Return BitConverter.ToUInt16(KitsData, GKAway_Offset + Kit_Shirt_Second_Color_Offset)
            End Get
            Set(value As Integer)
                Buffer.BlockCopy(BitConverter.GetBytes(value), 0, KitsData, GKAway_Offset + Kit_Shirt_Second_Color_Offset, 2)
            End Set
        End Property

        ''' <summary>
        ''' Bytes 300 and 301, directly after the shirt colour.
        ''' </summary>
        Public Property GKAway_Short_Color As Integer
            Get
                Return BitConverter.ToUInt16(KitsData, GKAway_Offset + Kit_Short_Color_Offset)
            End Get
            Set(value As Integer)
                Buffer.BlockCopy(BitConverter.GetBytes(value), 0, KitsData, GKAway_Offset + Kit_Short_Color_Offset, 2)
            End Set
        End Property

        ''' <summary>
        ''' Absolute position 292 + 25 = 317, between the two long-sleeve badge bytes.
        ''' </summary>
        Public Property GKAway_Short_Sleeve_Badge_Left_Pos As Integer
            Get
                Return KitsData(GKAway_Offset + Kit_Short_Sleeve_Badge_Left_Pos_Offset)
            End Get
            Set(value As Integer)
                KitsData(GKAway_Offset + Kit_Short_Sleeve_Badge_Left_Pos_Offset) = value
            End Set
        End Property

        ''' <summary>
        ''' Absolute position 292 + 27 = 319, the highest byte index any property in this class
        ''' touches.
        ''' </summary>
        Public Property GKAway_Short_Sleeve_Badge_Right_Pos As Integer
            Get
                Return KitsData(GKAway_Offset + Kit_Short_Sleeve_Badge_Right_Pos_Offset)
            End Get
            Set(value As Integer)
                KitsData(GKAway_Offset + Kit_Short_Sleeve_Badge_Right_Pos_Offset) = value
            End Set
        End Property

        ''' <summary>
        ''' Bytes 302 and 303, between the short colour and the second shirt colour.
        ''' </summary>
        Public Property GKAway_Socks_Color As Integer
            Get
                Return BitConverter.ToUInt16(KitsData, GKAway_Offset + Kit_Socks_Color_Offset)
            End Get
            Set(value As Integer)
                Buffer.BlockCopy(BitConverter.GetBytes(value), 0, KitsData, GKAway_Offset + Kit_Socks_Color_Offset, 2)
            End Set
        End Property

        ''' <summary>
        ''' Bit 1 (mask 0x02) of the Bits1 byte at 295. Setting 1 on a byte of 0x05 gives 0x07,
        ''' which reads back as 1, with bits 0 and 2 unchanged. Only the lowest bit of the value
        ''' survives the mask, so 3 sets the flag and 2 clears it.
        ''' </summary>
        Public Property GKAway_Tecfit As Integer
            Get
                Return Read_Bits(GKAway_Offset + Kit_Bits1_Offset, 1, 1)
            End Get
            Set(value As Integer)
                Write_Bits(GKAway_Offset + Kit_Bits1_Offset, 1, 1, value)
            End Set
        End Property

        ''' <summary>
        ''' The goalkeeper-home block starts at 4, so this byte is at 4 + 14 = 18. Writes follow the
        ''' same 0 to 255 rule as the goalkeeper-away bytes.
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
        ''' Absolute position 4 + 15 = 19.
        ''' </summary>
        Public Property GKHomeBack_Num_Size As Integer
            Get
                Return KitsData(GKHome_Offset + Kit_Back_Num_Size_Offset)
            End Get
            Set(value As Integer)
                KitsData(GKHome_Offset + Kit_Back_Num_Size_Offset) = value
            End Set
        End Property

        Public Property GKHomeFront_Num_Pos_LR As Integer
            Get
                Return KitsData(GKHome_Offset + Kit_Front_Num_Pos_LR_Offset)
            End Get
            Set(value As Integer)
                KitsData(GKHome_Offset + Kit_Front_Num_Pos_LR_Offset) = value
            End Set
        End Property

        Public Property GKHomeFront_Num_Pos_UD As Integer
            Get
                Return KitsData(GKHome_Offset + Kit_Front_Num_Pos_UD_Offset)
            End Get
            Set(value As Integer)
                KitsData(GKHome_Offset + Kit_Front_Num_Pos_UD_Offset) = value
            End Set
        End Property

        ''' <summary>
        ''' Absolute position 4 + 16 = 20. The front number up/down and left/right bytes follow at
        ''' 21 and 22.
        ''' </summary>
        Public Property GKHomeFront_Num_Size As Integer
            Get
                Return KitsData(GKHome_Offset + Kit_Front_Num_Size_Offset)
            End Get
            Set(value As Integer)
                KitsData(GKHome_Offset + Kit_Front_Num_Size_Offset) = value
            End Set
        End Property

        Public Property GKHomeShort_Num_Pos_LR As Integer
            Get
                Return KitsData(GKHome_Offset + Kit_Short_Num_Pos_LR_Offset)
            End Get
            Set(value As Integer)
                KitsData(GKHome_Offset + Kit_Short_Num_Pos_LR_Offset) = value
            End Set
        End Property

        Public Property GKHomeShort_Num_Pos_UD As Integer
            Get
                Return KitsData(GKHome_Offset + Kit_Short_Num_Pos_UD_Offset)
            End Get
            Set(value As Integer)
                KitsData(GKHome_Offset + Kit_Short_Num_Pos_UD_Offset) = value
            End Set
        End Property

        ''' <summary>
        ''' The three short-number bytes of this block sit at 23 (size), 24 (left/right) and 25
        ''' (up/down).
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
        ''' Font position at 26 and font size at 27, the last bytes before the badge positions at 28
        ''' to 31.
        ''' </summary>
        Public Property GKHome_Font_Pos As Integer
            Get
                Return KitsData(GKHome_Offset + Kit_Font_Pos_Offset)
            End Get
            Set(value As Integer)
                KitsData(GKHome_Offset + Kit_Font_Pos_Offset) = value
            End Set
        End Property

        Public Property GKHome_Font_Size As Integer
            Get
                Return KitsData(GKHome_Offset + Kit_Font_Size_Offset)
            End Get
            Set(value As Integer)
                KitsData(GKHome_Offset + Kit_Font_Size_Offset) = value
            End Set
        End Property

        ''' <summary>
        ''' Absolute position 4 + 5 = 9, just after the packed Bits2 byte at 8.
        ''' </summary>
        Public Property GKHome_Icon_Formation As Integer
            Get
                Return KitsData(GKHome_Offset + Kit_Icon_Formation_Offset)
            End Get
            Set(value As Integer)
                KitsData(GKHome_Offset + Kit_Icon_Formation_Offset) = value
            End Set
        End Property

        Public Property GKHome_Long_Sleeve_Badge_Left_Pos As Integer
            Get
                Return KitsData(GKHome_Offset + Kit_Long_Sleeve_Badge_Left_Pos_Offset)
            End Get
            Set(value As Integer)
                KitsData(GKHome_Offset + Kit_Long_Sleeve_Badge_Left_Pos_Offset) = value
            End Set
        End Property

        Public Property GKHome_Long_Sleeve_Badge_Right_Pos As Integer
            Get
                Return KitsData(GKHome_Offset + Kit_Long_Sleeve_Badge_Right_Pos_Offset)
            End Get
            Set(value As Integer)
                KitsData(GKHome_Offset + Kit_Long_Sleeve_Badge_Right_Pos_Offset) = value
            End Set
        End Property

        ''' <summary>
        ''' Bytes 10 and 11. The short, socks and second shirt colours follow at 12, 14 and 16, each
        ''' two bytes wide.
        ''' </summary>
        Public Property GKHome_Shirt_Color As Integer
            Get
                Return BitConverter.ToUInt16(KitsData, GKHome_Offset + Kit_Shirt_Color_Offset)
            End Get
            Set(value As Integer)
                Buffer.BlockCopy(BitConverter.GetBytes(value), 0, KitsData, GKHome_Offset + Kit_Shirt_Color_Offset, 2)
            End Set
        End Property

        Public Property GKHome_Shirt_Second_Color As Integer
            Get
                Return BitConverter.ToUInt16(KitsData, GKHome_Offset + Kit_Shirt_Second_Color_Offset)
            End Get
            Set(value As Integer)
                Buffer.BlockCopy(BitConverter.GetBytes(value), 0, KitsData, GKHome_Offset + Kit_Shirt_Second_Color_Offset, 2)
            End Set
        End Property

        Public Property GKHome_Short_Color As Integer
            Get
                Return BitConverter.ToUInt16(KitsData, GKHome_Offset + Kit_Short_Color_Offset)
            End Get
            Set(value As Integer)
                Buffer.BlockCopy(BitConverter.GetBytes(value), 0, KitsData, GKHome_Offset + Kit_Short_Color_Offset, 2)
            End Set
        End Property

        Public Property GKHome_Short_Sleeve_Badge_Left_Pos As Integer
            Get
                Return KitsData(GKHome_Offset + Kit_Short_Sleeve_Badge_Left_Pos_Offset)
            End Get
            Set(value As Integer)
                KitsData(GKHome_Offset + Kit_Short_Sleeve_Badge_Left_Pos_Offset) = value
            End Set
        End Property

        ''' <summary>
        ''' Absolute position 4 + 27 = 31, the last byte of this block that any property reaches.
        ''' </summary>
        Public Property GKHome_Short_Sleeve_Badge_Right_Pos As Integer
            Get
                Return KitsData(GKHome_Offset + Kit_Short_Sleeve_Badge_Right_Pos_Offset)
            End Get
            Set(value As Integer)
                KitsData(GKHome_Offset + Kit_Short_Sleeve_Badge_Right_Pos_Offset) = value
            End Set
        End Property

        Public Property GKHome_Socks_Color As Integer
            Get
                Return BitConverter.ToUInt16(KitsData, GKHome_Offset + Kit_Socks_Color_Offset)
            End Get
            Set(value As Integer)
                Buffer.BlockCopy(BitConverter.GetBytes(value), 0, KitsData, GKHome_Offset + Kit_Socks_Color_Offset, 2)
            End Set
        End Property

        ''' <summary>
        ''' Bit 1 of the Bits1 byte at 4 + 3 = 7. The other seven bits of that byte are kept on
        ''' write.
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
        ''' The player-away block starts at 196, so this byte is at 196 + 14 = 210.
        ''' </summary>
        Public Property PlAwayBack_Num_Pos_LR As Integer
            Get
                Return KitsData(PlAway_Offset + Kit_Back_Num_Pos_LR_Offset)
            End Get
            Set(value As Integer)
                KitsData(PlAway_Offset + Kit_Back_Num_Pos_LR_Offset) = value
            End Set
        End Property

        Public Property PlAwayBack_Num_Size As Integer
            Get
                Return KitsData(PlAway_Offset + Kit_Back_Num_Size_Offset)
            End Get
            Set(value As Integer)
                KitsData(PlAway_Offset + Kit_Back_Num_Size_Offset) = value
            End Set
        End Property

        Public Property PlAwayFront_Num_Pos_LR As Integer
            Get
                Return KitsData(PlAway_Offset + Kit_Front_Num_Pos_LR_Offset)
            End Get
            Set(value As Integer)
                KitsData(PlAway_Offset + Kit_Front_Num_Pos_LR_Offset) = value
            End Set
        End Property

        Public Property PlAwayFront_Num_Pos_UD As Integer
            Get
                Return KitsData(PlAway_Offset + Kit_Front_Num_Pos_UD_Offset)
            End Get
            Set(value As Integer)
                KitsData(PlAway_Offset + Kit_Front_Num_Pos_UD_Offset) = value
            End Set
        End Property

        ''' <summary>
        ''' Absolute position 196 + 16 = 212.
        ''' </summary>
        Public Property PlAwayFront_Num_Size As Integer
            Get
                Return KitsData(PlAway_Offset + Kit_Front_Num_Size_Offset)
            End Get
            Set(value As Integer)
                KitsData(PlAway_Offset + Kit_Front_Num_Size_Offset) = value
            End Set
        End Property

        Public Property PlAwayShort_Num_Pos_LR As Integer
            Get
                Return KitsData(PlAway_Offset + Kit_Short_Num_Pos_LR_Offset)
            End Get
            Set(value As Integer)
                KitsData(PlAway_Offset + Kit_Short_Num_Pos_LR_Offset) = value
            End Set
        End Property

        Public Property PlAwayShort_Num_Pos_UD As Integer
            Get
                Return KitsData(PlAway_Offset + Kit_Short_Num_Pos_UD_Offset)
            End Get
            Set(value As Integer)
                KitsData(PlAway_Offset + Kit_Short_Num_Pos_UD_Offset) = value
            End Set
        End Property

        ''' <summary>
        ''' The three short-number bytes of this block are 215 (size), 216 (left/right) and 217
        ''' (up/down).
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
        ''' High nibble (mask 0xF0) of the Bits2 byte at 196 + 4 = 200, holding 0 to 15. A value of
        ''' 16 stores 0, because (16 &lt;&lt; 4) And 0xF0 = 0. The low nibble of byte 200 is left as
        ''' it was.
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
        ''' Font position at 218 and font size at 219.
        ''' </summary>
        Public Property PlAway_Font_Pos As Integer
            Get
                Return KitsData(PlAway_Offset + Kit_Font_Pos_Offset)
            End Get
            Set(value As Integer)
                KitsData(PlAway_Offset + Kit_Font_Pos_Offset) = value
            End Set
        End Property

        Public Property PlAway_Font_Size As Integer
            Get
                Return KitsData(PlAway_Offset + Kit_Font_Size_Offset)
            End Get
            Set(value As Integer)
                KitsData(PlAway_Offset + Kit_Font_Size_Offset) = value
            End Set
        End Property

        ''' <summary>
        ''' Absolute position 196 + 5 = 201, directly after the byte that holds the sleeve nibble.
        ''' </summary>
        Public Property PlAway_Icon_Formation As Integer
            Get
                Return KitsData(PlAway_Offset + Kit_Icon_Formation_Offset)
            End Get
            Set(value As Integer)
                KitsData(PlAway_Offset + Kit_Icon_Formation_Offset) = value
            End Set
        End Property

        Public Property PlAway_Long_Sleeve_Badge_Left_Pos As Integer
            Get
                Return KitsData(PlAway_Offset + Kit_Long_Sleeve_Badge_Left_Pos_Offset)
            End Get
            Set(value As Integer)
                KitsData(PlAway_Offset + Kit_Long_Sleeve_Badge_Left_Pos_Offset) = value
            End Set
        End Property

        Public Property PlAway_Long_Sleeve_Badge_Right_Pos As Integer
            Get
                Return KitsData(PlAway_Offset + Kit_Long_Sleeve_Badge_Right_Pos_Offset)
            End Get
            Set(value As Integer)
                KitsData(PlAway_Offset + Kit_Long_Sleeve_Badge_Right_Pos_Offset) = value
            End Set
        End Property

        ''' <summary>
        ''' Bytes 202 and 203. The short, socks and second shirt colours follow at 204, 206 and 208.
        ''' </summary>
        Public Property PlAway_Shirt_Color As Integer
            Get
                Return BitConverter.ToUInt16(KitsData, PlAway_Offset + Kit_Shirt_Color_Offset)
            End Get
            Set(value As Integer)
                Buffer.BlockCopy(BitConverter.GetBytes(value), 0, KitsData, PlAway_Offset + Kit_Shirt_Color_Offset, 2)
            End Set
        End Property

        Public Property PlAway_Shirt_Second_Color As Integer
            Get
                Return BitConverter.ToUInt16(KitsData, PlAway_Offset + Kit_Shirt_Second_Color_Offset)
            End Get
            Set(value As Integer)
                Buffer.BlockCopy(BitConverter.GetBytes(value), 0, KitsData, PlAway_Offset + Kit_Shirt_Second_Color_Offset, 2)
            End Set
        End Property

        Public Property PlAway_Short_Color As Integer
            Get
                Return BitConverter.ToUInt16(KitsData, PlAway_Offset + Kit_Short_Color_Offset)
            End Get
            Set(value As Integer)
                Buffer.BlockCopy(BitConverter.GetBytes(value), 0, KitsData, PlAway_Offset + Kit_Short_Color_Offset, 2)
            End Set
        End Property

        Public Property PlAway_Short_Sleeve_Badge_Left_Pos As Integer
            Get
                Return KitsData(PlAway_Offset + Kit_Short_Sleeve_Badge_Left_Pos_Offset)
            End Get
            Set(value As Integer)
                KitsData(PlAway_Offset + Kit_Short_Sleeve_Badge_Left_Pos_Offset) = value
            End Set
        End Property

        Public Property PlAway_Short_Sleeve_Badge_Right_Pos As Integer
            Get
                Return KitsData(PlAway_Offset + Kit_Short_Sleeve_Badge_Right_Pos_Offset)
            End Get
            Set(value As Integer)
                KitsData(PlAway_Offset + Kit_Short_Sleeve_Badge_Right_Pos_Offset) = value
            End Set
        End Property

        Public Property PlAway_Socks_Color As Integer
            Get
                Return BitConverter.ToUInt16(KitsData, PlAway_Offset + Kit_Socks_Color_Offset)
            End Get
            Set(value As Integer)
                Buffer.BlockCopy(BitConverter.GetBytes(value), 0, KitsData, PlAway_Offset + Kit_Socks_Color_Offset, 2)
            End Set
        End Property

        ''' <summary>
        ''' Bit 1 of the Bits1 byte at 196 + 3 = 199. Read_Bits returns only 0 or 1 here.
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
        ''' The player-home block starts at 100, so this byte is at 100 + 14 = 114.
        ''' </summary>
        Public Property PlHomeBack_Num_Pos_LR As Integer
            Get
                Return KitsData(PlHome_Offset + Kit_Back_Num_Pos_LR_Offset)
            End Get
            Set(value As Integer)
                KitsData(PlHome_Offset + Kit_Back_Num_Pos_LR_Offset) = value
            End Set
        End Property

        Public Property PlHomeBack_Num_Size As Integer
            Get
                Return KitsData(PlHome_Offset + Kit_Back_Num_Size_Offset)
            End Get
            Set(value As Integer)
                KitsData(PlHome_Offset + Kit_Back_Num_Size_Offset) = value
            End Set
        End Property

        Public Property PlHomeFront_Num_Pos_LR As Integer
            Get
                Return KitsData(PlHome_Offset + Kit_Front_Num_Pos_LR_Offset)
            End Get
            Set(value As Integer)
                KitsData(PlHome_Offset + Kit_Front_Num_Pos_LR_Offset) = value
            End Set
        End Property

        Public Property PlHomeFront_Num_Pos_UD As Integer
            Get
                Return KitsData(PlHome_Offset + Kit_Front_Num_Pos_UD_Offset)
            End Get
            Set(value As Integer)
                KitsData(PlHome_Offset + Kit_Front_Num_Pos_UD_Offset) = value
            End Set
        End Property

        ''' <summary>
        ''' Absolute position 100 + 16 = 116, between the back number size at 115 and the front
        ''' number up/down byte at 117.
        ''' </summary>
        Public Property PlHomeFront_Num_Size As Integer
            Get
                Return KitsData(PlHome_Offset + Kit_Front_Num_Size_Offset)
            End Get
            Set(value As Integer)
                KitsData(PlHome_Offset + Kit_Front_Num_Size_Offset) = value
            End Set
        End Property

        Public Property PlHomeShort_Num_Pos_LR As Integer
            Get
                Return KitsData(PlHome_Offset + Kit_Short_Num_Pos_LR_Offset)
            End Get
            Set(value As Integer)
                KitsData(PlHome_Offset + Kit_Short_Num_Pos_LR_Offset) = value
            End Set
        End Property

        Public Property PlHomeShort_Num_Pos_UD As Integer
            Get
                Return KitsData(PlHome_Offset + Kit_Short_Num_Pos_UD_Offset)
            End Get
            Set(value As Integer)
                KitsData(PlHome_Offset + Kit_Short_Num_Pos_UD_Offset) = value
            End Set
        End Property

        ''' <summary>
        ''' The three short-number bytes of this block are 119 (size), 120 (left/right) and 121
        ''' (up/down).
        ''' </summary>
        Public Property PlHomeShort_Num_Size As Integer
            Get
                Return KitsData(PlHome_Offset + Kit_Short_Num_Size_Offset)
            End Get
            Set(value As Integer)
                KitsData(PlHome_Offset + Kit_Short_Num_Size_Offset) = value
            End Set
        End Property

        Public Property PlHome_Font_Pos As Integer
            Get
                Return KitsData(PlHome_Offset + Kit_Font_Pos_Offset)
            End Get
            Set(value As Integer)
                KitsData(PlHome_Offset + Kit_Font_Pos_Offset) = value
            End Set
        End Property

        Public Property PlHome_Font_Size As Integer
            Get
                Return KitsData(PlHome_Offset + Kit_Font_Size_Offset)
            End Get
            Set(value As Integer)
                KitsData(PlHome_Offset + Kit_Font_Size_Offset) = value
            End Set
        End Property

        ''' <summary>
        ''' Absolute position 100 + 5 = 105, one byte before the shirt colour at 106.
        ''' </summary>
        Public Property PlHome_Icon_Formation As Integer
            Get
                Return KitsData(PlHome_Offset + Kit_Icon_Formation_Offset)
            End Get
            Set(value As Integer)
                KitsData(PlHome_Offset + Kit_Icon_Formation_Offset) = value
            End Set
        End Property

        Public Property PlHome_Long_Sleeve_Badge_Left_Pos As Integer
            Get
                Return KitsData(PlHome_Offset + Kit_Long_Sleeve_Badge_Left_Pos_Offset)
            End Get
            Set(value As Integer)
                KitsData(PlHome_Offset + Kit_Long_Sleeve_Badge_Left_Pos_Offset) = value
            End Set
        End Property

        Public Property PlHome_Long_Sleeve_Badge_Right_Pos As Integer
            Get
                Return KitsData(PlHome_Offset + Kit_Long_Sleeve_Badge_Right_Pos_Offset)
            End Get
            Set(value As Integer)
                KitsData(PlHome_Offset + Kit_Long_Sleeve_Badge_Right_Pos_Offset) = value
            End Set
        End Property

        ''' <summary>
        ''' Bytes 106 and 107. A value above 65535 keeps only its low 16 bits when written.
        ''' </summary>
        Public Property PlHome_Shirt_Color As Integer
            Get
                Return BitConverter.ToUInt16(KitsData, PlHome_Offset + Kit_Shirt_Color_Offset)
            End Get
            Set(value As Integer)
                Buffer.BlockCopy(BitConverter.GetBytes(value), 0, KitsData, PlHome_Offset + Kit_Shirt_Color_Offset, 2)
            End Set
        End Property

        Public Property PlHome_Shirt_Second_Color As Integer
            Get
                Return BitConverter.ToUInt16(KitsData, PlHome_Offset + Kit_Shirt_Second_Color_Offset)
            End Get
            Set(value As Integer)
                Buffer.BlockCopy(BitConverter.GetBytes(value), 0, KitsData, PlHome_Offset + Kit_Shirt_Second_Color_Offset, 2)
            End Set
        End Property

        Public Property PlHome_Short_Color As Integer
            Get
                Return BitConverter.ToUInt16(KitsData, PlHome_Offset + Kit_Short_Color_Offset)
            End Get
            Set(value As Integer)
                Buffer.BlockCopy(BitConverter.GetBytes(value), 0, KitsData, PlHome_Offset + Kit_Short_Color_Offset, 2)
            End Set
        End Property

        Public Property PlHome_Short_Sleeve_Badge_Left_Pos As Integer
            Get
                Return KitsData(PlHome_Offset + Kit_Short_Sleeve_Badge_Left_Pos_Offset)
            End Get
            Set(value As Integer)
                KitsData(PlHome_Offset + Kit_Short_Sleeve_Badge_Left_Pos_Offset) = value
            End Set
        End Property

        ''' <summary>
        ''' Absolute position 100 + 27 = 127, the last byte of this block that any property reaches.
        ''' </summary>
        Public Property PlHome_Short_Sleeve_Badge_Right_Pos As Integer
            Get
                Return KitsData(PlHome_Offset + Kit_Short_Sleeve_Badge_Right_Pos_Offset)
            End Get
            Set(value As Integer)
                KitsData(PlHome_Offset + Kit_Short_Sleeve_Badge_Right_Pos_Offset) = value
            End Set
        End Property

        Public Property PlHome_Socks_Color As Integer
            Get
                Return BitConverter.ToUInt16(KitsData, PlHome_Offset + Kit_Socks_Color_Offset)
            End Get
            Set(value As Integer)
                Buffer.BlockCopy(BitConverter.GetBytes(value), 0, KitsData, PlHome_Offset + Kit_Socks_Color_Offset, 2)
            End Set
        End Property

        ''' <summary>
        ''' Bit 1 of the Bits1 byte at 100 + 3 = 103. As in the other kits, only the lowest bit of
        ''' the assigned value is stored.
        ''' </summary>
        Public Property PlHome_Tecfit As Integer
            Get
                Return Read_Bits(PlHome_Offset + Kit_Bits1_Offset, 1, 1)
            End Get
            Set(value As Integer)
                Write_Bits(PlHome_Offset + Kit_Bits1_Offset, 1, 1, value)
            End Set
        End Property

    End Class

End Namespace
