''' <summary>
''' Exposes byte 0 of a caller-filled LeagueData buffer as ID_Team; the setter raises an overflow
''' error for values outside 0 to 255.
''' </summary>
Public Class Leagues14_OF

    Public LeagueData() As Byte = New Byte() {}
    Private League_ID_Team_Offset As Integer = 0

    Property ID_Team() As Integer
        Get
            Return LeagueData(League_ID_Team_Offset)
        End Get
        Set(ByVal value As Integer)
            LeagueData(League_ID_Team_Offset) = CByte(value)
        End Set
    End Property
End Class
