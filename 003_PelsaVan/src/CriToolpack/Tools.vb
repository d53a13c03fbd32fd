Imports System.IO
Imports System.Text

Namespace CriToolpack

    Public Class Tools

        ''' <summary>
        ''' Reads a zero-terminated string. With a MaxLength above 0 exactly that many bytes are
        ''' consumed and the string ends at the first zero among them; otherwise bytes are read up
        ''' to the zero (or the end of the stream). With lOffset -1 the read starts at the current
        ''' position and leaves the reader after the string; with an offset it reads there and puts
        ''' the position back. enc Nothing reads UTF-8.
        ''' </summary>
        Public Function ReadCString(ByVal br As BinaryReader, ByVal MaxLength As Integer, ByVal lOffset As Long, ByVal enc As Encoding) As String
            Dim savedPosition As Long = br.BaseStream.Position
            If lOffset > -1 Then br.BaseStream.Seek(lOffset, SeekOrigin.Begin)

            Dim bytes As New List(Of Byte)
            If MaxLength > 0 Then
                For Each b As Byte In br.ReadBytes(MaxLength)
                    If b = 0 Then Exit For
                    bytes.Add(b)
                Next
            Else
                While br.BaseStream.Position < br.BaseStream.Length
                    Dim b As Byte = br.ReadByte()
                    If b = 0 Then Exit While
                    bytes.Add(b)
                End While
            End If

            If lOffset > -1 Then br.BaseStream.Seek(savedPosition, SeekOrigin.Begin)
            If enc Is Nothing Then enc = Encoding.UTF8
            Return enc.GetString(bytes.ToArray())
        End Function

    End Class

End Namespace
