Namespace Global.PES2013Lib

    Public Class Formation13_DB

    End Class

End Namespace
