Namespace Global.PES2011Lib

    ''' <summary>
    ''' One 2011 league record of the option file: the league record of PES2014Lib.Leagues14_DB (name
    ''' of 30 bytes at &amp;H10), with the 2011 name of its cup format, Cup_Match, and a second name,
    ''' League_Name1, in the 30 bytes after the first (&amp;H2E), inside the 153 bytes of a 2011 record
    ''' (Data_Leagues_Lenght_2011, the 2010 length).
    ''' </summary>
    Public Class League11
        Inherits PES2014Lib.Leagues14_DB

        Dim League_Name1_Offset As Integer = &H2E
        Dim League_Name1_Lenght As Integer = 30

        Public Property Cup_Match As String
            Get
                Return Cup_Competition_Format
            End Get
            Set(value As String)
                Cup_Competition_Format = value
            End Set
        End Property

        Public Property League_Name1 As String
            Get
                Return New System.Text.UTF8Encoding().GetString(LeagueData, League_Name1_Offset, League_Name1_Lenght).Split(Chr(0))(0)
            End Get
            Set(value As String)
                ' Zeroed first; a name longer than the field makes GetBytes throw.
                Array.Clear(LeagueData, League_Name1_Offset, League_Name1_Lenght)
                System.Text.Encoding.UTF8.GetBytes(value, 0, value.Length, LeagueData, League_Name1_Offset)
            End Set
        End Property

    End Class

End Namespace
