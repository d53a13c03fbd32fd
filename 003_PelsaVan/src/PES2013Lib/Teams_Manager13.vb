Namespace Global.PES2013Lib

    Public Class Teams_Manager13

    End Class

End Namespace
