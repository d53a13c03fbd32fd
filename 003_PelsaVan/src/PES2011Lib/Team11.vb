Namespace Global.PES2011Lib

    ''' <summary>
    ''' One 2011 team record (Data_TeamNames_Lenght_2011 = 1140 bytes: the Editeur copies 2011 team
    ''' records of 1140 bytes and reads them through the 2010 team, PES2010Lib.Team10). The 2011
    ''' callers also read Brasilian, Turkish and a last language, which the 2010 record lacks and
    ''' whose 2013 places (Team14: 1152, 1224, 1296) lie past 1140 bytes. They take 29 bytes each in
    ''' the second halves of the 72-byte name slots of Spanish, Japanese and Korean (324, 396,
    ''' 468), which no 2010 field uses.
    ''' </summary>
    Public Class Team11
        Inherits PES2010Lib.Team10

        Dim TeamNames_Lenght As Integer = 29
        Dim TeamName_Brasilian_Offset As Integer = 324
        Dim TeamName_Turkish_Offset As Integer = 396
        Dim TeamName_Unk_Offset As Integer = 468

        Private Property Name_Text(Offset As Integer) As String
            Get
                Return New System.Text.UTF8Encoding().GetString(teamData, Offset, TeamNames_Lenght).Split(Chr(0))(0)
            End Get
            Set(value As String)
                ' Zeroed first; only whole characters that fit in the 29 bytes are written.
                Array.Clear(teamData, Offset, TeamNames_Lenght)
                Dim Text_Bytes() As Byte = System.Text.Encoding.UTF8.GetBytes(value)
                Dim Count As Integer = Math.Min(Text_Bytes.Length, TeamNames_Lenght)
                While Count < Text_Bytes.Length AndAlso (Text_Bytes(Count) And &HC0) = &H80
                    Count -= 1
                End While
                Buffer.BlockCopy(Text_Bytes, 0, teamData, Offset, Count)
            End Set
        End Property

        Public Property TeamName_Brasilian As String
            Get
                Return Name_Text(TeamName_Brasilian_Offset)
            End Get
            Set(value As String)
                Name_Text(TeamName_Brasilian_Offset) = value
            End Set
        End Property

        Public Property TeamName_Turkish As String
            Get
                Return Name_Text(TeamName_Turkish_Offset)
            End Get
            Set(value As String)
                Name_Text(TeamName_Turkish_Offset) = value
            End Set
        End Property

        Public Property TeamName_Unk As String
            Get
                Return Name_Text(TeamName_Unk_Offset)
            End Get
            Set(value As String)
                Name_Text(TeamName_Unk_Offset) = value
            End Set
        End Property

    End Class

End Namespace
