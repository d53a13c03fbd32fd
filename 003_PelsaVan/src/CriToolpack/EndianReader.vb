Imports System.IO

Namespace CriToolpack

    ''' <summary>
    ''' A BinaryReader whose numbers are read in the byte order set by IsLittleEndian: the chunk
    ''' headers of a .cpk file are little-endian, its @UTF tables big-endian. CPK switches the order
    ''' on the same reader between the two.
    ''' </summary>
    Public Class EndianReader
        Inherits BinaryReader

        Public Property IsLittleEndian As Boolean

        Public Sub New(ByVal input As Stream, ByVal isLittleEndian As Boolean)
            MyBase.New(input)
            Me.IsLittleEndian = isLittleEndian
        End Sub

        ' Reads count bytes and turns them round when the file's order is not the machine's, so
        ' BitConverter can read them.
        Private Function ReadOrdered(ByVal count As Integer) As Byte()
            Dim buffer As Byte() = MyBase.ReadBytes(count)
            If buffer.Length < count Then Throw New EndOfStreamException()
            If IsLittleEndian <> BitConverter.IsLittleEndian Then Array.Reverse(buffer)
            Return buffer
        End Function

        Public Overrides Function ReadInt16() As Short
            Return BitConverter.ToInt16(ReadOrdered(2), 0)
        End Function

        Public Overrides Function ReadUInt16() As UShort
            Return BitConverter.ToUInt16(ReadOrdered(2), 0)
        End Function

        Public Overrides Function ReadInt32() As Integer
            Return BitConverter.ToInt32(ReadOrdered(4), 0)
        End Function

        Public Overrides Function ReadUInt32() As UInteger
            Return BitConverter.ToUInt32(ReadOrdered(4), 0)
        End Function

        Public Overrides Function ReadInt64() As Long
            Return BitConverter.ToInt64(ReadOrdered(8), 0)
        End Function

        Public Overrides Function ReadUInt64() As ULong
            Return BitConverter.ToUInt64(ReadOrdered(8), 0)
        End Function

        Public Overrides Function ReadSingle() As Single
            Return BitConverter.ToSingle(ReadOrdered(4), 0)
        End Function

    End Class

End Namespace
