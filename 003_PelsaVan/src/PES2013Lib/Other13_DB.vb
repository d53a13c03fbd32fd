Namespace Global.PES2013Lib

    ''' <summary>
    ''' Empty class: it holds no bytes and exposes no record fields.
    ''' </summary>
    Public Class Other13_DB

    End Class

End Namespace
