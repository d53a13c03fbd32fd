''' <summary>
''' Exposes bytes 10 (Flag) and 0 (SlotFlag) of a caller-filled FlagData buffer, so it needs at
''' least 11 bytes; setters reject values outside 0 to 255.
''' </summary>
Public Class Flag14

    Public FlagData() As Byte = New Byte() {}
    Property Flag() As Integer
        Get
            Return FlagData(&HA)
        End Get
        Set(ByVal value As Integer)
            FlagData(&HA) = CByte(value)
        End Set
    End Property
    Property SlotFlag() As Integer
        Get
            Return FlagData(&H0)
        End Get
        Set(ByVal value As Integer)
            FlagData(&H0) = CByte(value)
        End Set
    End Property
End Class
