Namespace Global.PES2013Lib

    Public Class Player13

    End Class

End Namespace
