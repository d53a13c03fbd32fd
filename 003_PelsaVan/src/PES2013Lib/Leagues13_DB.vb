Namespace Global.PES2013Lib

    ''' <summary>
    ''' Declares no members, so it holds and reads no record data.
    ''' </summary>
    Public Class Leagues13_DB

    End Class

End Namespace
