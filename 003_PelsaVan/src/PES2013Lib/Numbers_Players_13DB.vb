Namespace Global.PES2013Lib

    ''' <summary>
    ''' Has no members or fields, so it stores and parses nothing.
    ''' </summary>
    Public Class Numbers_Players_13DB

    End Class

End Namespace
