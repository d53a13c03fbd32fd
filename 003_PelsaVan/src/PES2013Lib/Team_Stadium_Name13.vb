Namespace Global.PES2013Lib

    ''' <summary>
    ''' One 2013 home-ground name record (Data_Team_Stadium_Name_Lenght_2013 = 96 bytes): the name
    ''' in UTF-8 over the whole record, ended by the first NUL.
    ''' </summary>
    Public Class Team_Stadium_Name13

        Dim Stadium_Name_Offset As Integer = 0
        Dim Stadium_Name_Lenght As Integer = 96

        Public team_Stadium_Name_Data() As Byte = {}

        Public Property Stadium_Name As String
            Get
                Return New System.Text.UTF8Encoding().GetString(team_Stadium_Name_Data, Stadium_Name_Offset, Stadium_Name_Lenght).Split(Chr(0))(0)
            End Get
            Set(value As String)
                ' Zeroed first, as GetBytes writes no terminator; a name longer than the field
                ' makes GetBytes throw.
                For i = Stadium_Name_Offset To Stadium_Name_Offset + Stadium_Name_Lenght - 1
                    team_Stadium_Name_Data(i) = 0
                Next
                System.Text.Encoding.UTF8.GetBytes(value, 0, value.Length, team_Stadium_Name_Data, Stadium_Name_Offset)
            End Set
        End Property

    End Class

End Namespace
