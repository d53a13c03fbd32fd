Namespace Global.PES2013Lib

    ''' <summary>
    ''' Has no members; it neither holds nor parses team bytes.
    ''' </summary>
    Public Class Team13DB

    End Class

End Namespace
