Namespace Global.PES2013Lib

    ''' <summary>
    ''' One 2013 stadium record of the database (240 bytes, as Data_DB_Stadiums_Lenght_2013): the
    ''' layout of Stadium14DB.
    ''' </summary>
    Public Class Stadium13DB
        Inherits PES2014Lib.Stadium14DB
    End Class

End Namespace
