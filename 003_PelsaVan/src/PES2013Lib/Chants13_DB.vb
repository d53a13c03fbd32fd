Namespace Global.PES2013Lib

    Public Class Chants13_DB

    End Class

End Namespace
