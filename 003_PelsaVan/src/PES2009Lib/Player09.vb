Namespace Global.PES2009Lib

    ''' <summary>
    ''' One 2009 player record of the option file, 216 bytes (Read_data_players_OF2009 copies
    ''' 216-byte records from byte 288). The callers give nothing else of the 2009 layout, so the
    ''' fields are those of the 2010 record (PES2010Lib.Player10, 220 bytes). The 2010 fields that
    ''' lie in its last 4 bytes (FaceMode, HasLinkedFace, the built hair, ...) read as if those bytes
    ''' were zero.
    ''' </summary>
    Public Class Player09
        Inherits PES2010Lib.Player10

        Dim Record() As Byte = {}

        ''' <summary>
        ''' The record given here is read through a 220-byte copy padded with zeros, which is the
        ''' array the 2010 members work on. Writes through those members change the copy only.
        ''' </summary>
        Public Shadows Property playerData As Byte()
            Get
                Return Record
            End Get
            Set(value As Byte())
                Record = value
                Dim Padded(Math.Max(value.Length, 220) - 1) As Byte
                Buffer.BlockCopy(value, 0, Padded, 0, value.Length)
                MyBase.playerData = Padded
            End Set
        End Property

    End Class

End Namespace
