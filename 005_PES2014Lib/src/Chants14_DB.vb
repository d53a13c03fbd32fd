''' <summary>
''' Reads and edits one team chant record held in Chants_DB_Data, with each property mapped onto a
''' fixed offset. A two-byte team ID sits at 0, eight slots follow from byte 44, and a one-byte slot
''' count sits at 76. The record array is handed in through Chants_DB_Byte or the public field, and
''' every setter writes straight into it. The byte array must reach byte 76 before any property is
''' used.
''' </summary>
Public Class Chants14_DB

    ''' <summary>
    ''' Slot k takes four bytes starting at 44 + 4k: a two-byte value at the start and a one-byte
    ''' IMG at the last byte; for slot 5 that gives 64 and 67. Bytes 2 to 43 and the third byte of
    ''' each slot are neither read nor written here.
    ''' </summary>
    Private ID_Team_Offset As Integer = 0
    Private Slot_0_Offset As Integer = 44
    Private Slot_0_IMG_Offset As Integer = 47
    Private Slot_1_Offset As Integer = 48
    Private Slot_1_IMG_Offset As Integer = 51
    Private Slot_2_Offset As Integer = 52
    Private Slot_2_IMG_Offset As Integer = 55
    Private Slot_3_Offset As Integer = 56
    Private Slot_3_IMG_Offset As Integer = 59
    Private Slot_4_Offset As Integer = 60
    Private Slot_4_IMG_Offset As Integer = 63
    Private Slot_5_Offset As Integer = 64
    Private Slot_5_IMG_Offset As Integer = 67
    Private Slot_6_Offset As Integer = 68
    Private Slot_6_IMG_Offset As Integer = 71
    Private Slot_7_Offset As Integer = 72
    Private Slot_7_IMG_Offset As Integer = 75

    Private Nb_Slots_Offset As Integer = 76

    ''' <summary>
    ''' Starts empty; every property throws until an array of at least 77 bytes is assigned here or
    ''' through Chants_DB_Byte.
    ''' </summary>
    Public Chants_DB_Data As Byte() = {}


    Public WriteOnly Property Chants_DB_Byte As Byte()
        Set(value As Byte())
            ' Stores the array reference itself, so later setters change the caller's array and
            ' the caller sees those changes.
            Chants_DB_Data = value
        End Set
    End Property

    Public Property IDTeam As Integer
        Get

            ' Read as unsigned 16 bits, giving 0 to 65535.
            Return BitConverter.ToUInt16((Chants_DB_Data), ID_Team_Offset)

        End Get
        Set(value As Integer)

            ' GetBytes of an Integer gives four bytes and only the first two are copied, the low
            ' 16 bits on a little-endian machine: 70000 is stored and read back as 4464.
            Buffer.BlockCopy(BitConverter.GetBytes(value), 0, (Chants_DB_Data), ID_Team_Offset, 2)


        End Set

    End Property

    Public Property Slot_0 As Integer
        Get

            ' Same two-byte unsigned read as IDTeam, at the first slot offset, 44.
            Return BitConverter.ToUInt16((Chants_DB_Data), Slot_0_Offset)

        End Get
        Set(value As Integer)

            Buffer.BlockCopy(BitConverter.GetBytes(value), 0, (Chants_DB_Data), Slot_0_Offset, 2)


        End Set

    End Property

    Public Property Slot_0_IMG As Integer
        Get
            ' A single byte, so IMG values run from 0 to 255.
            Return (Chants_DB_Data)(Slot_0_IMG_Offset)

        End Get
        Set(value As Integer)
            ' The Integer is converted to Byte, which fails for values outside 0 to 255.
            Chants_DB_Data(Slot_0_IMG_Offset) = value
        End Set
    End Property


    Public Property Slot_1 As Integer
        Get

            ' Slot 1 starts at 48, which is 44 + 1 × 4.
            Return BitConverter.ToUInt16((Chants_DB_Data), Slot_1_Offset)

        End Get
        Set(value As Integer)

            Buffer.BlockCopy(BitConverter.GetBytes(value), 0, (Chants_DB_Data), Slot_1_Offset, 2)


        End Set

    End Property

    Public Property Slot_1_IMG As Integer
        Get
            Return (Chants_DB_Data)(Slot_1_IMG_Offset)

        End Get
        Set(value As Integer)
            Chants_DB_Data(Slot_1_IMG_Offset) = value
        End Set
    End Property

    Public Property Slot_2 As Integer
        Get

            Return BitConverter.ToUInt16((Chants_DB_Data), Slot_2_Offset)

        End Get
        Set(value As Integer)

            ' Values above 65535 keep only their two low bytes, as with IDTeam.
            Buffer.BlockCopy(BitConverter.GetBytes(value), 0, (Chants_DB_Data), Slot_2_Offset, 2)


        End Set

    End Property

    Public Property Slot_2_IMG As Integer
        Get
            Return (Chants_DB_Data)(Slot_2_IMG_Offset)

        End Get
        Set(value As Integer)
            Chants_DB_Data(Slot_2_IMG_Offset) = value
        End Set
    End Property


    Public Property Slot_3 As Integer
        Get

            ' Slot 3 starts at 56, which is 44 + 3 × 4; its IMG byte is at 59.
            Return BitConverter.ToUInt16((Chants_DB_Data), Slot_3_Offset)

        End Get
        Set(value As Integer)

            Buffer.BlockCopy(BitConverter.GetBytes(value), 0, (Chants_DB_Data), Slot_3_Offset, 2)


        End Set

    End Property

    Public Property Slot_3_IMG As Integer
        Get
            Return (Chants_DB_Data)(Slot_3_IMG_Offset)

        End Get
        Set(value As Integer)
            Chants_DB_Data(Slot_3_IMG_Offset) = value
        End Set
    End Property


    Public Property Slot_4 As Integer
        Get

            Return BitConverter.ToUInt16((Chants_DB_Data), Slot_4_Offset)

        End Get
        Set(value As Integer)

            ' Writes bytes 60 and 61 only; byte 62 of this slot is left untouched.
            Buffer.BlockCopy(BitConverter.GetBytes(value), 0, (Chants_DB_Data), Slot_4_Offset, 2)


        End Set

    End Property

    Public Property Slot_4_IMG As Integer
        Get
            Return (Chants_DB_Data)(Slot_4_IMG_Offset)

        End Get
        Set(value As Integer)
            Chants_DB_Data(Slot_4_IMG_Offset) = value
        End Set
    End Property


    Public Property Slot_5 As Integer
        Get

            Return BitConverter.ToUInt16((Chants_DB_Data), Slot_5_Offset)

        End Get
        Set(value As Integer)

            ' Slot 5 occupies 64 to 67, with the value in the first two bytes.
            Buffer.BlockCopy(BitConverter.GetBytes(value), 0, (Chants_DB_Data), Slot_5_Offset, 2)


        End Set

    End Property

    Public Property Slot_5_IMG As Integer
        Get
            Return (Chants_DB_Data)(Slot_5_IMG_Offset)

        End Get
        Set(value As Integer)
            Chants_DB_Data(Slot_5_IMG_Offset) = value
        End Set
    End Property


    Public Property Slot_6 As Integer
        Get

            Return BitConverter.ToUInt16((Chants_DB_Data), Slot_6_Offset)

        End Get
        Set(value As Integer)

            ' Writes bytes 68 and 69, with the same two-byte truncation as the other slots.
            Buffer.BlockCopy(BitConverter.GetBytes(value), 0, (Chants_DB_Data), Slot_6_Offset, 2)


        End Set

    End Property

    Public Property Slot_6_IMG As Integer
        Get
            Return (Chants_DB_Data)(Slot_6_IMG_Offset)

        End Get
        Set(value As Integer)
            Chants_DB_Data(Slot_6_IMG_Offset) = value
        End Set
    End Property


    Public Property Slot_7 As Integer
        Get

            ' The last slot, at 72, ends at 75, right before the count byte at 76.
            Return BitConverter.ToUInt16((Chants_DB_Data), Slot_7_Offset)

        End Get
        Set(value As Integer)

            Buffer.BlockCopy(BitConverter.GetBytes(value), 0, (Chants_DB_Data), Slot_7_Offset, 2)


        End Set

    End Property

    Public Property Slot_7_IMG As Integer
        Get
            Return (Chants_DB_Data)(Slot_7_IMG_Offset)

        End Get
        Set(value As Integer)
            ' Byte 75 is the final slot byte; writing it does not touch the count at 76.
            Chants_DB_Data(Slot_7_IMG_Offset) = value
        End Set
    End Property

    Public Property Nb_Slots As Integer
        Get
            ' No slot property checks this count, so all eight slots can be read and written
            ' whatever it holds.
            Return (Chants_DB_Data)(Nb_Slots_Offset)
        End Get
        Set(value As Integer)
            Chants_DB_Data(Nb_Slots_Offset) = value
        End Set
    End Property


   
End Class
