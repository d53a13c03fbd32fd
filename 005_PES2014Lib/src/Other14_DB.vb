Public Class Other14_DB

    Public OtherData() As Byte = New Byte() {}
    ''' <summary>
    ''' The chant number is the byte at offset 0, so the setter accepts only 0-255.
    ''' </summary>
    Public Property Chant() As Integer
        Get
            Return OtherData(&H0)
        End Get
        Set(ByVal value As Integer)
            OtherData(&H0) = CByte(value)
        End Set
    End Property
    ''' <summary>
    ''' The getter gives uppercase hex without padding (10 -&gt; "A"), and the setter reads the same
    ''' hex text back.
    ''' </summary>
    Public Property HexChant() As String
        Get
            Return Hex(OtherData(&H0))
        End Get
        Set(ByVal value As String)
            OtherData(&H0) = Convert.ToByte(value, 16)
        End Set
    End Property
End Class
