Namespace CriToolpack

    Public Class EndianReader

    End Class

End Namespace
