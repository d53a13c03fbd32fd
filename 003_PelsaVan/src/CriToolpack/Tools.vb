Namespace CriToolpack

    Public Class Tools

    End Class

End Namespace
