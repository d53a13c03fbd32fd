Namespace Global.PES2013Lib

    ''' <summary>
    ''' One 2013 team-manager record of the database (Data_Teams_Manager_Lenght_2013 = 20 bytes):
    ''' five 16-bit fields from byte 0, in the order of Table_Teams_Manager_2013's columns; bytes 10
    ''' to 19 are not read.
    ''' </summary>
    Public Class Teams_Manager13

        ''' <summary>
        ''' Each field starts two bytes after the one before, so no two fields overlap, and Rank
        ''' ends at byte 9.
        ''' </summary>
        Dim ID_Offset As Integer = 0
        Dim Country_Offset As Integer = 2
        Dim Continent_Offset As Integer = 4
        Dim License_Offset As Integer = 6
        Dim Rank_Offset As Integer = 8

        ''' <summary>
        ''' The array starts empty, so any property read or write throws until a record of at least
        ''' 10 bytes is assigned. Writes change the assigned array in place.
        ''' </summary>
        Public Teams_M_Data() As Byte = {}

        ''' <summary>
        ''' BitConverter uses the host byte order, low byte first on little-endian machines: bytes
        ''' 34 12 read as &amp;H1234 = 4660. ToUInt16 never gives a negative value, so a stored -1
        ''' (FF FF) reads back as 65535.
        ''' </summary>
        Private Property Word(Offset As Integer) As Integer
            Get
                Return BitConverter.ToUInt16(Teams_M_Data, Offset)
            End Get
            Set(value As Integer)
                ' Only the low two bytes are stored, so 70000 reads back as 4464.
                Buffer.BlockCopy(BitConverter.GetBytes(value), 0, Teams_M_Data, Offset, 2)
            End Set
        End Property

        ''' <summary>
        ''' Each property goes through Word and touches only its own two bytes, so setting one field
        ''' leaves the others unchanged.
        ''' </summary>
        Public Property ID As Integer
            Get
                Return Word(ID_Offset)
            End Get
            Set(value As Integer)
                Word(ID_Offset) = value
            End Set
        End Property

        Public Property Country As Integer
            Get
                Return Word(Country_Offset)
            End Get
            Set(value As Integer)
                Word(Country_Offset) = value
            End Set
        End Property

        Public Property Continent As Integer
            Get
                Return Word(Continent_Offset)
            End Get
            Set(value As Integer)
                Word(Continent_Offset) = value
            End Set
        End Property

        Public Property License As Integer
            Get
                Return Word(License_Offset)
            End Get
            Set(value As Integer)
                Word(License_Offset) = value
            End Set
        End Property

        Public Property Rank As Integer
            Get
                Return Word(Rank_Offset)
            End Get
            Set(value As Integer)
                Word(Rank_Offset) = value
            End Set
        End Property

    End Class

End Namespace
