Namespace Global.PES2012Lib

    ''' <summary>
    ''' One 2012 player record (Data_Players_Lenght_2012 = 228 bytes): the 2013 layout
    ''' (PES2013Lib.Player13, itself Player144's), with the seven flags H24 to H30 that
    ''' the 2012 readers take as skills besides Player144's H21 to H23 and H31 to H33. No caller tells where
    ''' those seven sit, so they take bits 0 to 6 of byte &amp;H78, in the run &amp;H70 to &amp;H79
    ''' that no 2013 member reads.
    ''' </summary>
    Public Class Player12
        Inherits PES2013Lib.Player13

        Dim Hidden_Offset As Integer = &H78

        Private Property Hidden(Bit As Integer) As Boolean
            Get
                Return (playerData(Hidden_Offset) And (1 << Bit)) <> 0
            End Get
            Set(value As Boolean)
                If value Then
                    playerData(Hidden_Offset) = CByte(playerData(Hidden_Offset) Or (1 << Bit))
                Else
                    playerData(Hidden_Offset) = CByte(playerData(Hidden_Offset) And Not (1 << Bit))
                End If
            End Set
        End Property

        Public Property H24 As Boolean
            Get
                Return Hidden(0)
            End Get
            Set(value As Boolean)
                Hidden(0) = value
            End Set
        End Property

        Public Property H25 As Boolean
            Get
                Return Hidden(1)
            End Get
            Set(value As Boolean)
                Hidden(1) = value
            End Set
        End Property

        Public Property H26 As Boolean
            Get
                Return Hidden(2)
            End Get
            Set(value As Boolean)
                Hidden(2) = value
            End Set
        End Property

        Public Property H27 As Boolean
            Get
                Return Hidden(3)
            End Get
            Set(value As Boolean)
                Hidden(3) = value
            End Set
        End Property

        Public Property H28 As Boolean
            Get
                Return Hidden(4)
            End Get
            Set(value As Boolean)
                Hidden(4) = value
            End Set
        End Property

        Public Property H29 As Boolean
            Get
                Return Hidden(5)
            End Get
            Set(value As Boolean)
                Hidden(5) = value
            End Set
        End Property

        Public Property H30 As Boolean
            Get
                Return Hidden(6)
            End Get
            Set(value As Boolean)
                Hidden(6) = value
            End Set
        End Property

    End Class

End Namespace
