' Round-trips every file in a fixed reports folder through raw Deflate using
' System.IO.Compression.DeflateStream. Main first compresses each visible file into a sibling file
' with .cmp added to its name. It then inflates each .cmp file back to the name without that
' extension. The two passes must run in this order so that the second pass finds its input.
Imports PelsaVan.mZlib
Imports System.IO
Imports System.IO.Compression
Module Module1

    Public Sub Main()
        Dim dirInfo As New DirectoryInfo("c:\users\public\reports")
        For Each fi As FileInfo In dirInfo.GetFiles()
            Compress(fi)
        Next
        For Each fi As FileInfo In dirInfo.GetFiles("*.cmp")
            Decompress(fi)
        Next
    End Sub

    Private Sub Compress(ByVal fileToCompress As FileInfo)
        Using originalFileStream As FileStream = fileToCompress.OpenRead()
            ' Hidden files and existing .cmp files are skipped, so a rerun does not compress
            ' earlier outputs again; the source stream is already open at this point.
            If (File.GetAttributes(fileToCompress.FullName) And _
                   FileAttributes.Hidden) _
                   <> FileAttributes.Hidden _
                   And fileToCompress.Extension <> ".cmp" Then

                Using compressedFileStream As FileStream = File.Create(fileToCompress.FullName & ".cmp")
                    Using compressionStream As New DeflateStream(compressedFileStream, CompressionMode.Compress)
                        originalFileStream.CopyTo(compressionStream)
                        ' Closing the DeflateStream also closes the file stream under it, which
                        ' writes out the last compressed bytes so the length read just below is
                        ' final.
                        compressionStream.Close()
                        Console.WriteLine("Compressed {0} from {1} to {2} bytes.", _
                          fileToCompress.Name, _
                          fileToCompress.Length.ToString(), _
                          New FileInfo(fileToCompress.FullName & ".cmp").Length.ToString())
                    End Using
                End Using
            End If
        End Using
    End Sub

    Private Sub Decompress(ByVal fileToDecompress As FileInfo)
        Using originalFileStream As FileStream = fileToDecompress.OpenRead()
            Dim currentFileName As String = fileToDecompress.FullName
            ' Drops only the last extension, e.g. report.txt.cmp minus .cmp (4 characters) gives
            ' report.txt, which File.Create then overwrites.
            Dim newFileName As Object = currentFileName.Remove(currentFileName.Length - fileToDecompress.Extension.Length)
            Using decompressedFileStream As FileStream = File.Create(CStr(newFileName))
                Using decompressionStream As New DeflateStream(originalFileStream, CompressionMode.Decompress)
                    decompressionStream.CopyTo(decompressedFileStream)
                    Console.WriteLine("Decompressed: {0}",
                                      fileToDecompress.Name)
                End Using
            End Using
        End Using
    End Sub

End Module
