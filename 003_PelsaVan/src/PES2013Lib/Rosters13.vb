Namespace Global.PES2013Lib

    Public Class Rosters13

    End Class

End Namespace
