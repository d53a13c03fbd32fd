Namespace Global.PES2013Lib

    ''' <summary>
    ''' Declares no members, so an instance holds no record bytes or fields.
    ''' </summary>
    Public Class Flag13

    End Class

End Namespace
