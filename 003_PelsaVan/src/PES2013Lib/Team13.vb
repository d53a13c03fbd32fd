Namespace Global.PES2013Lib

    Public Class Team13

    End Class

End Namespace
