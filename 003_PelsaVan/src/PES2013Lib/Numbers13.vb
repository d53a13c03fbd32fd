Namespace Global.PES2013Lib

    Public Class Numbers13

    End Class

End Namespace
