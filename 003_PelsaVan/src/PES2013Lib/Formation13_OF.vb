Namespace Global.PES2013Lib

    Public Class Formation13_OF

    End Class

End Namespace
