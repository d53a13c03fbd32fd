Namespace Global.PES2013Lib

    Public Class Other13_OF

    End Class

End Namespace
