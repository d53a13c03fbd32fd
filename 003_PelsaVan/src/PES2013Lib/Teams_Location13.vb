Namespace Global.PES2013Lib

    ''' <summary>
    ''' One 2013 team-location record of the database (Data_Teams_Location_Lenght_2013 = 8 bytes):
    ''' four 16-bit words, in the order of Table_Teams_Location_2013's columns (team ID, map
    ''' texture, X, Y).
    ''' </summary>
    Public Class Teams_Location13

        Dim ID_Offset As Integer = 0
        Dim Map_Texture_Offset As Integer = 2
        Dim Position_X_Offset As Integer = 4
        Dim Position_Y_Offset As Integer = 6

        Public Teams_L_Data() As Byte = {}

        Private Property Word(Offset As Integer) As Integer
            Get
                Return BitConverter.ToUInt16(Teams_L_Data, Offset)
            End Get
            Set(value As Integer)
                ' Only the low two bytes are stored, so 70000 reads back as 4464.
                Buffer.BlockCopy(BitConverter.GetBytes(value), 0, Teams_L_Data, Offset, 2)
            End Set
        End Property

        Public Property ID As Integer
            Get
                Return Word(ID_Offset)
            End Get
            Set(value As Integer)
                Word(ID_Offset) = value
            End Set
        End Property

        Public Property Map_Texture As Integer
            Get
                Return Word(Map_Texture_Offset)
            End Get
            Set(value As Integer)
                Word(Map_Texture_Offset) = value
            End Set
        End Property

        Public Property Position_X As Integer
            Get
                Return Word(Position_X_Offset)
            End Get
            Set(value As Integer)
                Word(Position_X_Offset) = value
            End Set
        End Property

        Public Property Position_Y As Integer
            Get
                Return Word(Position_Y_Offset)
            End Get
            Set(value As Integer)
                Word(Position_Y_Offset) = value
            End Set
        End Property

    End Class

End Namespace
