Namespace Global.PES2013Lib

    Public Class Kits13

    End Class

End Namespace
