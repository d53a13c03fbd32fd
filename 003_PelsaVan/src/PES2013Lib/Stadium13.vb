Namespace Global.PES2013Lib

    ''' <summary>
    ''' Declares no members, so an instance carries no stadium data.
    ''' </summary>
    Public Class Stadium13

    End Class

End Namespace
