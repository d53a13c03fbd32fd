Namespace Global.PES2013Lib

    ''' <summary>
    ''' One 2013 rosters/numbers record (164 bytes, team ID first): the layout of Rosters_Numbers14.
    ''' </summary>
    Public Class Rosters_Numbers13
        Inherits PES2014Lib.Rosters_Numbers14
    End Class

End Namespace
