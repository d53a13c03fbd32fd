Public Class Other14_OF

    Public OtherData() As Byte = New Byte() {}
    ''' <summary>
    ''' Same as Other14_DB, except the chant byte is at offset 2.
    ''' </summary>
    Public Property Chant() As Integer
        Get
            Return OtherData(&H2)
        End Get
        Set(ByVal value As Integer)
            OtherData(&H2) = CByte(value)
        End Set
    End Property
    ''' <summary>
    ''' Works as in Other14_DB: the getter returns hex and the setter reads hex, so "A" is 10.
    ''' </summary>
    Public Property HexChant() As String
        Get
            Return Hex(OtherData(&H2))
        End Get
        Set(ByVal value As String)
            OtherData(&H2) = Convert.ToByte(value, 16)
        End Set
    End Property
End Class
