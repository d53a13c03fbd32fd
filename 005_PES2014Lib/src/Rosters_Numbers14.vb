''' <summary>
''' Reads and writes a team ID as an unsigned 16-bit value in the first two bytes of
''' Rosters_NumbersData; the setter copies only the Integer's low two bytes.
''' </summary>
Public Class Rosters_Numbers14
    Public Rosters_NumbersData() As Byte = {}

    Public Property IDTeam As Integer
        Get
            Dim _IdTeam As Integer
            _IdTeam = BitConverter.ToUInt16(Rosters_NumbersData, &H0)
            Return _IdTeam
        End Get
        Set(value As Integer)
            Buffer.BlockCopy(BitConverter.GetBytes(value), 0, Rosters_NumbersData, &H0, 2)
        End Set
    End Property
End Class
