Namespace CriToolpack

    Public Class UTF

    End Class

End Namespace
