Namespace Global.PES2013Lib

    Public Class Rosters_Numbers13

    End Class

End Namespace
