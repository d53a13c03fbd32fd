Namespace Global.PESLib.Misc

    ''' <summary>
    ''' Packs and unpacks the game's zlib files: a 16-byte header (marker "WESYS" at 3, packed
    ''' length at 8, unpacked length at 12) in front of the zlib data, as mZlib writes it.
    ''' </summary>
    Public Class Zlib

        Public Function Compress(ByVal Data As Byte()) As Byte()
            Return Global.PelsaVan.mZlib.Zlib_Compress_PES2014(Data)
        End Function

        Public Function DeCompress(ByVal Data As Byte()) As Byte()
            Dim Packed_Lenght As Integer = BitConverter.ToInt32(Data, 8)
            Dim Packed(Packed_Lenght - 1) As Byte
            Buffer.BlockCopy(Data, 16, Packed, 0, Packed_Lenght)
            Return Global.PelsaVan.mZlib.Zlib_Decompress(Packed)
        End Function

    End Class

End Namespace
