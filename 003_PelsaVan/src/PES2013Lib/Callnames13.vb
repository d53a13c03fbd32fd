Namespace Global.PES2013Lib

    Public Class Callnames13

    End Class

End Namespace
