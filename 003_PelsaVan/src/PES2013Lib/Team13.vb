Namespace Global.PES2013Lib

    ''' <summary>
    ''' One 2013 team record (Data_TeamNames_Lenght_2013 = 1460 bytes): the layout of Team14, plus
    ''' the flag that tells the game to show the team's own home-ground name.
    ''' </summary>
    Public Class Team13
        Inherits PES2014Lib.Team14

        ''' <summary>
        ''' Bit 6 of byte 1447, next to Activ_Edited_Logo in bit 7; the other bits are kept.
        ''' </summary>
        Private Activ_Stadium_Name_Offset As Integer = 1447

        Public Property Activ_Stadium_Name As Boolean
            Get
                Return (teamData(Activ_Stadium_Name_Offset) And &H40) <> 0
            End Get
            Set(value As Boolean)
                If value Then
                    teamData(Activ_Stadium_Name_Offset) = teamData(Activ_Stadium_Name_Offset) Or &H40
                Else
                    teamData(Activ_Stadium_Name_Offset) = teamData(Activ_Stadium_Name_Offset) And &HBF
                End If
            End Set
        End Property
    End Class

End Namespace
