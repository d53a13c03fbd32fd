''' <summary>
''' Exposes a team's roster block as 32 unsigned 32-bit slots laid end to end, with slot n at byte
''' offset 4 × (n − 1), so the block must be at least 128 bytes (0x80). The buffer arrives through
''' the write-only TeamByte or by assigning the public RosterData field directly. Each getter reads
''' four bytes with BitConverter in host byte order. Each setter copies the four bytes of the new
''' value back to the same place, editing the array that was supplied.
''' </summary>
Public Class Rosters14
    ''' <summary>
    ''' Starts empty, so reading or writing any slot throws until an array of at least 128 bytes has
    ''' been assigned.
    ''' </summary>
    Public RosterData() As Byte = {}

    ''' <summary>
    ''' Write only
    ''' </summary>
    Public WriteOnly Property TeamByte As Byte()
        Set(value As Byte())
            ' Stores the reference itself, so later slot writes change the caller's array; the
            ' length is not checked here.
            RosterData = value
        End Set
    End Property

    ''' <summary>
    ''' Slot 1, bytes 0x00–0x03.
    ''' </summary>
    Public Property Pl1 As UInt32
        Get
            ' BitConverter reads in the host's byte order, which is little-endian on the usual
            ' .NET platforms.
            Return BitConverter.ToUInt32(RosterData, &H0)
        End Get
        Set(value As UInt32)
            ' c is replaced by the four-byte array from GetBytes, and BlockCopy writes exactly
            ' those four bytes, leaving neighbouring slots untouched.
            Dim c(3) As Byte
            c = BitConverter.GetBytes(value)
            Buffer.BlockCopy(c, 0, RosterData, &H0, 4)
        End Set
    End Property

    ''' <summary>
    ''' Slot 2 at 4 × 1 = 0x04, bytes 0x04–0x07.
    ''' </summary>
    Public Property Pl2 As UInt32
        Get
            ' Example: bytes 01 00 00 00 here read as 1 on a little-endian host.
            Return BitConverter.ToUInt32(RosterData, &H4)
        End Get
        Set(value As UInt32)
            Dim c(3) As Byte
            c = BitConverter.GetBytes(value)
            Buffer.BlockCopy(c, 0, RosterData, &H4, 4)
        End Set
    End Property

    ''' <summary>
    ''' Slot 3 at 4 × 2 = 0x08.
    ''' </summary>
    Public Property Pl3 As UInt32
        Get
            Return BitConverter.ToUInt32(RosterData, &H8)
        End Get
        Set(value As UInt32)
            Dim c(3) As Byte
            c = BitConverter.GetBytes(value)
            Buffer.BlockCopy(c, 0, RosterData, &H8, 4)
        End Set
    End Property

    ''' <summary>
    ''' Slot 4 at 0x0C, ending at 0x0F.
    ''' </summary>
    Public Property Pl4 As UInt32
        Get
            Return BitConverter.ToUInt32(RosterData, &HC)
        End Get
        Set(value As UInt32)
            Dim c(3) As Byte
            c = BitConverter.GetBytes(value)
            Buffer.BlockCopy(c, 0, RosterData, &HC, 4)
        End Set
    End Property

    ''' <summary>
    ''' Slot 5 at 4 × 4 = 0x10.
    ''' </summary>
    Public Property Pl5 As UInt32
        Get
            Return BitConverter.ToUInt32(RosterData, &H10)
        End Get
        Set(value As UInt32)
            Dim c(3) As Byte
            c = BitConverter.GetBytes(value)
            Buffer.BlockCopy(c, 0, RosterData, &H10, 4)
        End Set
    End Property

    ''' <summary>
    ''' Slot 6 at 0x14 = 20.
    ''' </summary>
    Public Property Pl6 As UInt32
        Get
            Return BitConverter.ToUInt32(RosterData, &H14)
        End Get
        Set(value As UInt32)
            Dim c(3) As Byte
            c = BitConverter.GetBytes(value)
            Buffer.BlockCopy(c, 0, RosterData, &H14, 4)
        End Set
    End Property

    ''' <summary>
    ''' Slot 7 at 0x18 = 24.
    ''' </summary>
    Public Property Pl7 As UInt32
        Get
            Return BitConverter.ToUInt32(RosterData, &H18)
        End Get
        Set(value As UInt32)
            Dim c(3) As Byte
            c = BitConverter.GetBytes(value)
            Buffer.BlockCopy(c, 0, RosterData, &H18, 4)
        End Set
    End Property

    ''' <summary>
    ''' Slot 8 at 0x1C = 28, the last slot in the first 32 bytes.
    ''' </summary>
    Public Property Pl8 As UInt32
        Get
            Return BitConverter.ToUInt32(RosterData, &H1C)
        End Get
        Set(value As UInt32)
            Dim c(3) As Byte
            c = BitConverter.GetBytes(value)
            Buffer.BlockCopy(c, 0, RosterData, &H1C, 4)
        End Set
    End Property

    ''' <summary>
    ''' Slot 9 at 0x20 = 32 = 4 × (9 − 1).
    ''' </summary>
    Public Property Pl9 As UInt32
        Get
            Return BitConverter.ToUInt32(RosterData, &H20)
        End Get
        Set(value As UInt32)
            Dim c(3) As Byte
            c = BitConverter.GetBytes(value)
            Buffer.BlockCopy(c, 0, RosterData, &H20, 4)
        End Set
    End Property

    ''' <summary>
    ''' Slot 10 at 0x24 = 36.
    ''' </summary>
    Public Property Pl10 As UInt32
        Get
            Return BitConverter.ToUInt32(RosterData, &H24)
        End Get
        Set(value As UInt32)
            Dim c(3) As Byte
            c = BitConverter.GetBytes(value)
            Buffer.BlockCopy(c, 0, RosterData, &H24, 4)
        End Set
    End Property

    ''' <summary>
    ''' Slot 11 at 0x28 = 40.
    ''' </summary>
    Public Property Pl11 As UInt32
        Get
            Return BitConverter.ToUInt32(RosterData, &H28)
        End Get
        Set(value As UInt32)
            Dim c(3) As Byte
            c = BitConverter.GetBytes(value)
            Buffer.BlockCopy(c, 0, RosterData, &H28, 4)
        End Set
    End Property

    ''' <summary>
    ''' Slot 12 at 0x2C = 44.
    ''' </summary>
    Public Property Pl12 As UInt32
        Get
            Return BitConverter.ToUInt32(RosterData, &H2C)
        End Get
        Set(value As UInt32)
            Dim c(3) As Byte
            c = BitConverter.GetBytes(value)
            Buffer.BlockCopy(c, 0, RosterData, &H2C, 4)
        End Set
    End Property

    ''' <summary>
    ''' Slot 13 at 0x30 = 48.
    ''' </summary>
    Public Property Pl13 As UInt32
        Get
            Return BitConverter.ToUInt32(RosterData, &H30)
        End Get
        Set(value As UInt32)
            Dim c(3) As Byte
            c = BitConverter.GetBytes(value)
            Buffer.BlockCopy(c, 0, RosterData, &H30, 4)
        End Set
    End Property

    ''' <summary>
    ''' Slot 14 at 0x34 = 52.
    ''' </summary>
    Public Property Pl14 As UInt32
        Get
            Return BitConverter.ToUInt32(RosterData, &H34)
        End Get
        Set(value As UInt32)
            Dim c(3) As Byte
            c = BitConverter.GetBytes(value)
            Buffer.BlockCopy(c, 0, RosterData, &H34, 4)
        End Set
    End Property

    ''' <summary>
    ''' Slot 15 at 0x38 = 56.
    ''' </summary>
    Public Property Pl15 As UInt32
        Get
            Return BitConverter.ToUInt32(RosterData, &H38)
        End Get
        Set(value As UInt32)
            Dim c(3) As Byte
            c = BitConverter.GetBytes(value)
            Buffer.BlockCopy(c, 0, RosterData, &H38, 4)
        End Set
    End Property

    ''' <summary>
    ''' Slot 16 at 0x3C = 60, ending at byte 0x3F, halfway through the 128-byte block.
    ''' </summary>
    Public Property Pl16 As UInt32
        Get
            Return BitConverter.ToUInt32(RosterData, &H3C)
        End Get
        Set(value As UInt32)
            Dim c(3) As Byte
            c = BitConverter.GetBytes(value)
            Buffer.BlockCopy(c, 0, RosterData, &H3C, 4)
        End Set
    End Property

    ''' <summary>
    ''' Slot 17 at 0x40 = 64.
    ''' </summary>
    Public Property Pl17 As UInt32
        Get
            Return BitConverter.ToUInt32(RosterData, &H40)
        End Get
        Set(value As UInt32)
            Dim c(3) As Byte
            c = BitConverter.GetBytes(value)
            Buffer.BlockCopy(c, 0, RosterData, &H40, 4)
        End Set
    End Property

    ''' <summary>
    ''' Slot 18 at 0x44 = 68.
    ''' </summary>
    Public Property Pl18 As UInt32
        Get
            Return BitConverter.ToUInt32(RosterData, &H44)
        End Get
        Set(value As UInt32)
            Dim c(3) As Byte
            c = BitConverter.GetBytes(value)
            Buffer.BlockCopy(c, 0, RosterData, &H44, 4)
        End Set
    End Property

    ''' <summary>
    ''' Slot 19 at 0x48 = 72.
    ''' </summary>
    Public Property Pl19 As UInt32
        Get
            Return BitConverter.ToUInt32(RosterData, &H48)
        End Get
        Set(value As UInt32)
            Dim c(3) As Byte
            c = BitConverter.GetBytes(value)
            Buffer.BlockCopy(c, 0, RosterData, &H48, 4)
        End Set
    End Property

    ''' <summary>
    ''' Slot 20 at 0x4C = 76.
    ''' </summary>
    Public Property Pl20 As UInt32
        Get
            Return BitConverter.ToUInt32(RosterData, &H4C)
        End Get
        Set(value As UInt32)
            Dim c(3) As Byte
            c = BitConverter.GetBytes(value)
            Buffer.BlockCopy(c, 0, RosterData, &H4C, 4)
        End Set
    End Property

    ''' <summary>
    ''' Slot 21 at 0x50 = 80.
    ''' </summary>
    Public Property Pl21 As UInt32
        Get
            Return BitConverter.ToUInt32(RosterData, &H50)
        End Get
        Set(value As UInt32)
            Dim c(3) As Byte
            c = BitConverter.GetBytes(value)
            Buffer.BlockCopy(c, 0, RosterData, &H50, 4)
        End Set
    End Property

    ''' <summary>
    ''' Slot 22 at 0x54 = 84.
    ''' </summary>
    Public Property Pl22 As UInt32
        Get
            Return BitConverter.ToUInt32(RosterData, &H54)
        End Get
        Set(value As UInt32)
            Dim c(3) As Byte
            c = BitConverter.GetBytes(value)
            Buffer.BlockCopy(c, 0, RosterData, &H54, 4)
        End Set
    End Property

    ''' <summary>
    ''' Slot 23 at 0x58 = 88.
    ''' </summary>
    Public Property Pl23 As UInt32
        Get
            Return BitConverter.ToUInt32(RosterData, &H58)
        End Get
        Set(value As UInt32)
            Dim c(3) As Byte
            c = BitConverter.GetBytes(value)
            Buffer.BlockCopy(c, 0, RosterData, &H58, 4)
        End Set
    End Property

    ''' <summary>
    ''' Slot 24 at 0x5C = 92.
    ''' </summary>
    Public Property Pl24 As UInt32
        Get
            Return BitConverter.ToUInt32(RosterData, &H5C)
        End Get
        Set(value As UInt32)
            Dim c(3) As Byte
            c = BitConverter.GetBytes(value)
            Buffer.BlockCopy(c, 0, RosterData, &H5C, 4)
        End Set
    End Property

    ''' <summary>
    ''' Slot 25 at 0x60 = 96.
    ''' </summary>
    Public Property Pl25 As UInt32
        Get
            Return BitConverter.ToUInt32(RosterData, &H60)
        End Get
        Set(value As UInt32)
            Dim c(3) As Byte
            c = BitConverter.GetBytes(value)
            Buffer.BlockCopy(c, 0, RosterData, &H60, 4)
        End Set
    End Property

    ''' <summary>
    ''' Slot 26 at 0x64 = 100.
    ''' </summary>
    Public Property Pl26 As UInt32
        Get
            Return BitConverter.ToUInt32(RosterData, &H64)
        End Get
        Set(value As UInt32)
            Dim c(3) As Byte
            c = BitConverter.GetBytes(value)
            Buffer.BlockCopy(c, 0, RosterData, &H64, 4)
        End Set
    End Property

    ''' <summary>
    ''' Slot 27 at 0x68 = 104.
    ''' </summary>
    Public Property Pl27 As UInt32
        Get
            Return BitConverter.ToUInt32(RosterData, &H68)
        End Get
        Set(value As UInt32)
            Dim c(3) As Byte
            c = BitConverter.GetBytes(value)
            Buffer.BlockCopy(c, 0, RosterData, &H68, 4)
        End Set
    End Property

    ''' <summary>
    ''' Slot 28 at 0x6C = 108.
    ''' </summary>
    Public Property Pl28 As UInt32
        Get
            Return BitConverter.ToUInt32(RosterData, &H6C)
        End Get
        Set(value As UInt32)
            Dim c(3) As Byte
            c = BitConverter.GetBytes(value)
            Buffer.BlockCopy(c, 0, RosterData, &H6C, 4)
        End Set
    End Property

    ''' <summary>
    ''' Slot 29 at 0x70 = 112.
    ''' </summary>
    Public Property Pl29 As UInt32
        Get
            Return BitConverter.ToUInt32(RosterData, &H70)
        End Get
        Set(value As UInt32)
            Dim c(3) As Byte
            c = BitConverter.GetBytes(value)
            Buffer.BlockCopy(c, 0, RosterData, &H70, 4)
        End Set
    End Property

    ''' <summary>
    ''' Slot 30 at 0x74 = 116.
    ''' </summary>
    Public Property Pl30 As UInt32
        Get
            Return BitConverter.ToUInt32(RosterData, &H74)
        End Get
        Set(value As UInt32)
            Dim c(3) As Byte
            c = BitConverter.GetBytes(value)
            Buffer.BlockCopy(c, 0, RosterData, &H74, 4)
        End Set
    End Property

    ''' <summary>
    ''' Slot 31 at 0x78 = 120.
    ''' </summary>
    Public Property Pl31 As UInt32
        Get
            Return BitConverter.ToUInt32(RosterData, &H78)
        End Get
        Set(value As UInt32)
            Dim c(3) As Byte
            c = BitConverter.GetBytes(value)
            Buffer.BlockCopy(c, 0, RosterData, &H78, 4)
        End Set
    End Property

    ''' <summary>
    ''' Slot 32 at 0x7C = 124 is the last one: it reads bytes 0x7C–0x7F, so a RosterData shorter
    ''' than 128 bytes makes this property throw.
    ''' </summary>
    Public Property Pl32 As UInt32
        Get
            Return BitConverter.ToUInt32(RosterData, &H7C)
        End Get
        Set(value As UInt32)
            Dim c(3) As Byte
            c = BitConverter.GetBytes(value)
            ' Like every setter here, this writes into whichever array was last given to TeamByte
            ' or RosterData.
            Buffer.BlockCopy(c, 0, RosterData, &H7C, 4)
        End Set
    End Property

End Class
