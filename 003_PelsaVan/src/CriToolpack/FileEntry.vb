Namespace CriToolpack

    ''' <summary>
    ''' One file of a .cpk archive, as read from its TOC, ITOC and ETOC tables. The table values
    ''' stay Objects, Nothing where the archive's table has no such column (PES_Explorer shows
    ''' only the columns the first entry has); FileOffset is absolute in the .cpk file.
    ''' </summary>
    Public Class FileEntry

        Public Property DirName As Object
        Public Property FileName As Object
        Public Property FileSize As Object
        Public Property ExtractSize As Object
        Public Property ID As Object
        Public Property UserString As Object
        Public Property LocalDir As Object
        Public Property FileOffset As ULong
        ' A packed date, one field per byte under a 16-bit year (PES_Explorer's ConvertCPKTime).
        Public Property UpdateDateTime As ULong

    End Class

End Namespace
