Namespace Global.PES2013Lib

    Public Class Teams_Location13

    End Class

End Namespace
