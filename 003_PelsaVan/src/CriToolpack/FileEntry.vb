Namespace CriToolpack

    Public Class FileEntry

    End Class

End Namespace
