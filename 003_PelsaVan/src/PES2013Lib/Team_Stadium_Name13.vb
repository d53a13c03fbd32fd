Namespace Global.PES2013Lib

    Public Class Team_Stadium_Name13

    End Class

End Namespace
