' Deflates or inflates whole files and byte arrays through a zlib ZOutputStream, and builds or
' patches a 16-byte header around compressed data. Every compress and decompress routine pushes
' its source through CopyStream into a ZOutputStream. Built with a level, that stream deflates;
' every decompress routine builds it without one. The header routines write fixed bytes at offsets
' 0 to 7 and Int32 lengths at offsets 8 and 12, with the zlib data starting at offset 16.
Imports System.IO

Module mZlib


    ''' <summary>
    ''' Copies input to output in chunks until Read returns 0, then flushes output; neither stream
    ''' is closed or rewound, so input must already be positioned at the data to copy.
    ''' </summary>
    Public Sub CopyStream(ByRef input As IO.Stream, ByRef output As IO.Stream)
        Dim len As Integer
        ' VB array bounds are inclusive, so this buffer holds 2049 bytes.
        Dim buffer As Byte() = New Byte(2048) {}

        len = input.Read(buffer, 0, buffer.Length)
        Do While len > 0
            output.Write(buffer, 0, len)
            len = input.Read(buffer, 0, buffer.Length)
        Loop
        output.Flush()

    End Sub

    Public Sub compressFile(ByVal inFile As String, ByVal outFile As String)
        Dim outFileStream As New FileStream(outFile, FileMode.Create)
        ' Level -1 is zlib's default compression level.
        Dim zOut As New zlib.ZOutputStream(outFileStream, -1)
        Dim fi As FileStream = Nothing

        Try
            fi = New FileStream(inFile, FileMode.Open)
            CopyStream(fi, zOut)
            zOut.finish()
        Finally
            zOut.Close()
            outFileStream.Close()
            ' fi stays Nothing if opening the input throws, so it is closed only when it was
            ' opened; the output file has already been created either way.
            If fi IsNot Nothing Then fi.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Deflates a byte array entirely in memory at the default level and returns the bytes written
    ''' to ovm after finish.
    ''' </summary>
    Public Function Zlib_Compress(InputBytes As Byte()) As Byte()
        Dim ovm As New MemoryStream
        Dim zOut As New zlib.ZOutputStream(ovm, zlib.zlibConst.Z_DEFAULT_COMPRESSION)
        Dim fi As New MemoryStream(InputBytes)
        CopyStream(fi, zOut)
        zOut.finish()
        Dim output As Byte() = ovm.ToArray
        Return output
    End Function

    'Compression est activé pour PES2014.
    Public Function Zlib_Compress_PES2014(InputBytes As Byte()) As Byte()
        Dim ovm As New MemoryStream
        Dim zOut As New zlib.ZOutputStream(ovm, zlib.zlibConst.Z_BEST_COMPRESSION)
        Dim fi As New MemoryStream(InputBytes)
        CopyStream(fi, zOut)
        zOut.finish()
        Dim output As Byte() = ovm.ToArray

        ' The result is 16 header bytes followed by the zlib data at offset 16, e.g. 100 input
        ' bytes deflated to 40 give a 56-byte array.
        Dim output_2 As Byte() = New Byte(output.Length + 16 - 1) {}

        ' Each single-byte BlockCopy takes the first byte of the Int32 from BitConverter, its low
        ' byte on a little-endian machine, so bytes 0, 1 and 2 become 0, 16 and 129.
        System.Buffer.BlockCopy(BitConverter.GetBytes(0), 0, output_2, 0, 1)
        System.Buffer.BlockCopy(BitConverter.GetBytes(16), 0, output_2, 1, 1)

        System.Buffer.BlockCopy(BitConverter.GetBytes(129), 0, output_2, 2, 1)

        ' Bytes 3 to 7 get the same fixed values that the BeforeDecompress routines write back.
        System.Buffer.BlockCopy(BitConverter.GetBytes(87), 0, output_2, 3, 1)
        System.Buffer.BlockCopy(BitConverter.GetBytes(69), 0, output_2, 4, 1)
        System.Buffer.BlockCopy(BitConverter.GetBytes(83), 0, output_2, 5, 1)
        System.Buffer.BlockCopy(BitConverter.GetBytes(89), 0, output_2, 6, 1)
        System.Buffer.BlockCopy(BitConverter.GetBytes(83), 0, output_2, 7, 1)

        ' Bytes 8 to 11 hold the compressed length and bytes 12 to 15 the uncompressed length as
        ' Int32; in the example above, these are 40 and 100.
        System.Buffer.BlockCopy(BitConverter.GetBytes(output.Length), 0, output_2, 8, 4)
        System.Buffer.BlockCopy(BitConverter.GetBytes(InputBytes.Length), 0, output_2, 12, 4)
        System.Buffer.BlockCopy(output, 0, output_2, 16, output.Length)

        Return output_2
    End Function

    Public Sub decompressFile(ByVal inFile As String, ByVal outFile As String)
        Dim outFileStream As New FileStream(outFile, FileMode.Create)
        Dim zOut As New zlib.ZOutputStream(outFileStream)
        Dim fi As FileStream = Nothing

        Try
            fi = New FileStream(inFile, FileMode.Open)
            CopyStream(fi, zOut)
        Finally
            zOut.Close()
            outFileStream.Close()
            If fi IsNot Nothing Then fi.Close()
        End Try
    End Sub

    Public Function Zlib_Decompress(InputBytes As Byte()) As Byte()
        Dim ovm As New MemoryStream
        Dim zOut As New zlib.ZOutputStream(ovm)
        Dim fi As New MemoryStream(InputBytes)
        CopyStream(fi, zOut)
        zOut.finish()
        Dim output As Byte() = ovm.ToArray
        Return output
    End Function

    ''' <summary>
    ''' Deflates a file into Output at the given level and reports success; Output is assigned only
    ''' when True is returned. Opening the input sits outside the Try, so a missing file throws
    ''' instead of returning False.
    ''' </summary>
    Public Function compressFile(ByVal InputFile As String, ByRef Output As Byte(), Optional Level As Integer = zlib.zlibConst.Z_DEFAULT_COMPRESSION) As Boolean
        Dim ovm As New MemoryStream
        Dim zOut As New zlib.ZOutputStream(ovm, Level)
        Dim fi As New FileStream(InputFile, FileMode.Open)
        Try
            CopyStream(fi, zOut)
            zOut.finish()
            Output = ovm.ToArray
            Return True
        Catch ex As Exception
            Return False
        Finally
            zOut.Close()
            ovm.Close()
            fi.Close()
        End Try
    End Function

    ''' <summary>
    ''' Inflates a byte array into a new or truncated file and returns False if the copy throws; the
    ''' output file is created before the Try, so it exists even then.
    ''' </summary>
    Public Function UncompressFile(ByRef Input As Byte(), ByVal OutputFile As String) As Boolean
        Dim outFileStream As New FileStream(OutputFile, FileMode.Create)
        Dim zOut As New zlib.ZOutputStream(outFileStream)
        Dim fi As New MemoryStream()

        fi.Write(Input, 0, Input.Length)

        ' Writing leaves the position at the end, so it is reset to 0 here; otherwise CopyStream
        ' would read nothing.
        fi.Position = CLng(0)

        Try
            CopyStream(fi, zOut)
            Return True
        Catch ex As Exception
            Return False
        Finally
            zOut.Close()
            outFileStream.Close()
            fi.Close()
        End Try

    End Function

    ''' <summary>
    ''' Works like UncompressFile, but the inflated bytes go into the byte array OutputFile, which
    ''' is set only on success.
    ''' </summary>
    Public Function Uncompress(ByRef Input As Byte(), ByRef OutputFile As Byte()) As Boolean
        Dim ovm As New MemoryStream
        Dim zOut As New zlib.ZOutputStream(ovm)
        Dim fi As New MemoryStream()

        fi.Write(Input, 0, Input.Length)

        fi.Position = CLng(0)

        Try
            CopyStream(fi, zOut)
            zOut.finish()
            OutputFile = ovm.ToArray
            Return True
        Catch ex As Exception
            Return False
        Finally
            zOut.Close()
            ovm.Close()
            fi.Close()
        End Try

    End Function

    'PES2014
    Public Function BeforeDecompress_Bytes(source As Byte()) As Byte()
        ' Patches source in place and returns the same array. Bytes 3 to 7 get fixed values and
        ' bytes 8 to 11 get the length minus the 16-byte header, e.g. a 56-byte array gets 40.
        ' Bytes 0 to 2 and 12 to 15 keep their values.
        Dim cs As Integer = source.Length - 16
        System.Buffer.BlockCopy(BitConverter.GetBytes(87), 0, source, 3, 1)
        System.Buffer.BlockCopy(BitConverter.GetBytes(69), 0, source, 4, 1)
        System.Buffer.BlockCopy(BitConverter.GetBytes(83), 0, source, 5, 1)
        System.Buffer.BlockCopy(BitConverter.GetBytes(89), 0, source, 6, 1)
        System.Buffer.BlockCopy(BitConverter.GetBytes(83), 0, source, 7, 1)
        System.Buffer.BlockCopy(BitConverter.GetBytes(cs), 0, source, 8, 4)
        Return source
    End Function

    Public Sub BeforeDecompress(ByVal filename As String)
        ' File form of BeforeDecompress_Bytes: reads the whole file, patches bytes 3 to 11 the
        ' same way and overwrites the file in place.
        Dim all As Byte() = System.IO.File.ReadAllBytes(filename)
        Dim cs As Integer = all.Length - 16  ' total - half-header
        Dim um As Integer = BitConverter.ToInt16(all, 8)
        System.Buffer.BlockCopy(BitConverter.GetBytes(87), 0, all, 3, 1)
        System.Buffer.BlockCopy(BitConverter.GetBytes(69), 0, all, 4, 1)
        System.Buffer.BlockCopy(BitConverter.GetBytes(83), 0, all, 5, 1)
        System.Buffer.BlockCopy(BitConverter.GetBytes(89), 0, all, 6, 1)
        System.Buffer.BlockCopy(BitConverter.GetBytes(83), 0, all, 7, 1)
        System.Buffer.BlockCopy(BitConverter.GetBytes(cs), 0, all, 8, 4)
        My.Computer.FileSystem.WriteAllBytes(filename, all, False)
    End Sub

    Public Sub BeforeDecompressMulti(ByVal filename As String)
        Dim all As Byte() = System.IO.File.ReadAllBytes(filename)
        Dim cs As Integer = all.Length - 16  ' total - half-header
        ' Unlike BeforeDecompress, also rewrites bytes 0 to 2 as 0, 1 and 1 before writing the
        ' same fixed bytes and stored length.
        System.Buffer.BlockCopy(BitConverter.GetBytes(0), 0, all, 0, 1)
        System.Buffer.BlockCopy(BitConverter.GetBytes(1), 0, all, 1, 1)
        System.Buffer.BlockCopy(BitConverter.GetBytes(1), 0, all, 2, 1)
        System.Buffer.BlockCopy(BitConverter.GetBytes(87), 0, all, 3, 1)
        System.Buffer.BlockCopy(BitConverter.GetBytes(69), 0, all, 4, 1)
        System.Buffer.BlockCopy(BitConverter.GetBytes(83), 0, all, 5, 1)
        System.Buffer.BlockCopy(BitConverter.GetBytes(89), 0, all, 6, 1)
        System.Buffer.BlockCopy(BitConverter.GetBytes(83), 0, all, 7, 1)
        System.Buffer.BlockCopy(BitConverter.GetBytes(cs), 0, all, 8, 4)
        My.Computer.FileSystem.WriteAllBytes(filename, all, False)
    End Sub

End Module
