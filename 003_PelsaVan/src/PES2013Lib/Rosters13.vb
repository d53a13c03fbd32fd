Namespace Global.PES2013Lib

    ''' <summary>
    ''' One 2013 roster (Data_Rosters_Lenght_2013 = 128 bytes, 32 player IDs): the layout of
    ''' Rosters14.
    ''' </summary>
    Public Class Rosters13
        Inherits PES2014Lib.Rosters14
    End Class

End Namespace
