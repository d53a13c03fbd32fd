Namespace Global.PES2013Lib

    Public Class Balls13

    End Class

End Namespace
