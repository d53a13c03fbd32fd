Namespace Global.PES2013Lib

    Public Class Boots13

    End Class

End Namespace
