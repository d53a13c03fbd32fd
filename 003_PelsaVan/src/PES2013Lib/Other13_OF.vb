Namespace Global.PES2013Lib

    ''' <summary>
    ''' The first 4 bytes of a 2013 team chant record, chant number at byte 2: the layout of
    ''' Other14_OF.
    ''' </summary>
    Public Class Other13_OF
        Inherits PES2014Lib.Other14_OF
    End Class

End Namespace
