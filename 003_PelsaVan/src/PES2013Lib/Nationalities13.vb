Namespace Global.PES2013Lib

    Public Class Nationalities13

    End Class

End Namespace
