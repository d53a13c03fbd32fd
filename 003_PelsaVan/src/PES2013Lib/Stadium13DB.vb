Namespace Global.PES2013Lib

    Public Class Stadium13DB

    End Class

End Namespace
